' Holds the program's shared state as public module fields and has no methods of its own, so every
' form reads and writes the same values without qualification. Form9, for instance, writes scroll,
' screen_time and screen_showing, and reads version, the start positions, alarm_present and
' pz2_calc_val. Nothing guards these fields, so each value is whatever the last writer left. Code
' that reads one depends on other code having set it first; until then it holds its type's default
' (False, 0 or Nothing).
Imports System.IO.Ports
Imports System
Imports System.Media
Imports System.Math


Namespace SmartDeviceProject1
Module Module1

    ''' <summary>
    ''' Form9 sets this True just before calling Form1.do_scroll or do_scroll_minus, and sets it
    ''' False when its return buttons switch back to Form1.
    ''' </summary>
    Public scroll As Boolean
    ''' <summary>
    ''' This field and the two below have no As clause, so they are typed Object. Assigning to them
    ''' boxes the value and reads convert it at the point of use, as when Form9_Load assigns the
    ''' start positions to Left and Top; that conversion fails at run time if the stored value is
    ''' not numeric.
    ''' </summary>
    Public scroll_count
    Public start_position_x
    Public start_position_y
    Public message As String
    ''' <summary>
    ''' A Byte holds 0 to 255; with VB's default overflow checking, incrementing it past 255 raises
    ''' an OverflowException rather than wrapping to 0.
    ''' </summary>
    Public comms_count As Byte
    ''' <summary>
    ''' These are raw Integer values. The matching *_calc_val fields further down are stored
    ''' separately, so a raw reading and its computed value can disagree until something recomputes
    ''' them.
    ''' </summary>
    Public sfz1_val As Integer
    Public efz1_val As Integer
    Public pz1_val As Integer
    Public pz2_val As Integer
    Public sfz2_val As Integer
    Public efz2_val As Integer
    Public mas1_val As Integer
    Public mas2_val As Integer
    Public mas3_val As Integer
    Public mas4_val As Integer
    Public pbs_val As Integer
    Public vs1_val As Integer
    Public vs2_val As Integer
    Public vs3_val As Integer
    ''' <summary>
    ''' Sixteen Byte status fields numbered 1 to 16, matching the numbering of the sixteen
    ''' monitor_fuse Boolean flags declared later.
    ''' </summary>
    Public fuse1_status As Byte
    Public fuse2_status As Byte
    Public fuse3_status As Byte
    Public fuse4_status As Byte
    Public fuse5_status As Byte
    Public fuse6_status As Byte
    Public fuse7_status As Byte
    Public fuse8_status As Byte
    Public fuse9_status As Byte
    Public fuse10_status As Byte
    Public fuse11_status As Byte
    Public fuse12_status As Byte
    Public fuse13_status As Byte
    Public fuse14_status As Byte
    Public fuse15_status As Byte
    Public fuse16_status As Byte
    ''' <summary>
    ''' Public Byte scratch fields that any code can overwrite between calls, so a routine using
    ''' them should assign them before reading rather than rely on earlier values.
    ''' </summary>
    Public thousands As Byte
    Public hundreds As Byte
    Public tens As Byte
    Public units As Byte
    Public temp As Byte
    Public temp2 As Byte
    Public temp3 As Byte
    Public temp4 As Byte
    Public max_count As Byte
    Public miss_count As Integer
    Public int_count As Byte
    Public int_count2 As Byte

    Public teminate_program As Boolean
    Public number_of_zones As Byte
    Public screen_mode As Byte
    Public gas_monitor_flag As Boolean
    Public temperature_monitor_flag As Boolean
    Public zone1_type As Byte
    Public zone2_type As Byte
    Public zone2_monitor_mode As Byte
    Public AI_2 As Boolean
    Public AI_3 As Boolean
    Public alarm_active As Boolean
    Public service_alarm As Boolean
    Public service_alarm2 As Boolean
    Public bioscreen_enabled As Boolean
    Public update_count As Byte
    ''' <summary>
    ''' password_count and password1 to password4 are untyped Object fields, separate from the
    ''' Integer password_1 to password_8 further down; no code here links the two sets.
    ''' </summary>
    Public password_count
    Public password1
    Public password2
    Public password3
    Public password4
    ''' <summary>
    ''' These are Decimal, unlike the Integer flow and bioscreen targets below, so they hold
    ''' fractional values exactly.
    ''' </summary>
    Public target_cage_pressure As Decimal
    Public target_cage_pressure1 As Decimal
    Public target_cage_pressure2 As Decimal
    Public target_bioscreen_pressure As Integer
    Public target_flow As Integer
    Public target_flow1 As Integer
    Public target_flow2 As Integer
    ''' <summary>
    ''' Form9_Load copies this into the window title, so it must be assigned before that form loads
    ''' or the title stays blank.
    ''' </summary>
    Public version As String
    Public hot_wire_type_z1 As Integer
    Public hot_wire_type_z2 As Integer
    Public hot_wire_enable As Boolean
    Public ach_flow_scale As Integer
    Public ach_flow_scale2 As Integer
    Public supply_flow_const As Integer
    Public supply_flow_const2 As Integer
    Public supply_flow_zero_cal As Integer
    Public supply_flow_zero_cal2 As Integer
    Public exhaust_flow_const As Integer
    Public exhaust_flow_const2 As Integer
    Public exhaust_flow_zero_cal As Integer
    Public exhaust_flow_zero_cal2 As Integer
    Public sfz1_calc_val As Integer
    Public sfz2_calc_val As Integer
    Public efz1_calc_val As Integer
    Public efz2_calc_val As Integer
    Public pbs_calc_val As Integer
    Public pz1_calc_val As Decimal
    ''' <summary>
    ''' Form9's timer writes this into Label1 on every tick.
    ''' </summary>
    Public pz2_calc_val As Decimal
    Public pz1_zero_cal As Decimal
    Public pz2_zero_cal As Decimal
    Public bio_pressure_cal As Integer
    Public flow_high_level As Integer
    Public flow_low_level As Integer
    Public pwm1_val As Integer
    Public pwm2_val As Integer
    Public pwm3_val As Integer
    Public pwm4_val As Integer
    Public pwm5_val As Integer
    Public relay_1 As Boolean
    Public relay_2 As Boolean
    Public relay_3 As Boolean
    Public ao1 As Boolean
    Public ao2 As Boolean
    Public ao3 As Boolean
    Public lonp As Boolean
    Public do5 As Boolean
    Public required_outputs As Byte
    Public d_to_a_1 As Integer
    Public d_to_a_2 As Integer
    Public d_to_a_3 As Integer
    Public d_to_a_4 As Integer
    ''' <summary>
    ''' These are declared Integer despite "long" in their names, so they are limited to the 32-bit
    ''' signed range.
    ''' </summary>
    Public d_to_a_long1 As Integer
    Public d_to_a_long2 As Integer
    Public d_to_a_long3 As Integer
    Public d_to_a_long4 As Integer
    ''' <summary>
    ''' As a Byte, any sum stored here must already lie within 0 to 255; assigning a larger value
    ''' raises an overflow exception under default checking rather than keeping the low byte.
    ''' </summary>
    Public chksum As Byte
    Public rpm1_count As Integer
    Public rpm2_count As Integer
    Public rpm3_count As Integer
    Public rpm4_count As Integer
    Public rpm5_count As Integer
    Public rpm6_count As Integer
    Public nh3_calibration As Integer
    Public stored_ammonia As Integer
    Public ammonia_alarm_level As Integer
    ''' <summary>
    ''' Form9's timer polls this: True shows PictureBox7 and False hides it, so the indicator can
    ''' lag a change by up to one timer interval.
    ''' </summary>
    Public alarm_present As Boolean
    Public suspend As Boolean
    Public sample2 As Integer
    Public damper_control_del As Integer
    Public humidity As Integer
    Public humidity_set_point As Decimal
    Public humidity_dead_band As Decimal
    Public temperature As Integer
    Public temperature_set_point As Integer
    Public temperature_deadband_1 As Decimal
    Public temperature_deadband_2 As Decimal
    Public min_pwm_e2 As Integer
    Public max_pwm_e2 As Integer
    Public pwm_percentage_z1 As Integer
    Public min_pwm2 As Integer
    Public max_pwm2 As Integer
    Public result As Integer
    Public pressure1 As Integer
    Public pressure2 As Integer
    Public temp_int As Integer
    Public pressure_range As Integer
    Public pressure_range_z2 As Integer
    Public temp_int2 As Integer
    Public cage_dead_band_1 As Decimal
    Public cage_dead_band_2 As Decimal
    Public bioscreen_pressure As Integer
    Public pressure3 As Integer
    Public bio_inc_1 As Integer
    Public bio_inc_2 As Integer
    Public bio_dead_band_1 As Decimal
    Public bio_dead_band_2 As Decimal
    Public dead_band_1 As Decimal
    Public dead_band_2 As Decimal
    Public min_pwm_bioscreen As Integer
    Public max_pwm_bioscreen As Integer
    Public pbs_calc_air_control As Integer
    Public pwm3_hi_calc As Integer
    Public pwm3_lo_calc As Integer
    Public bioscreen_actual_pa As Decimal
    Public bioscreen_set_pa As Decimal
    Public control_time As Integer
    Public air_control_count As Integer
    Public pwm_inc_1 As Integer
    Public pwm_inc_2 As Integer
    Public actual_d_to_a_3 As Decimal
    Public actual_d_to_a_2 As Decimal
    Public cage_inc_1 As Integer
    Public cage_inc_2 As Integer
    Public min_pwm As Integer
    Public max_pwm As Integer
    Public min_pwm_1_supply As Integer
    Public max_pwm_1_supply As Integer
    Public min_pwm_1_exhaust As Integer
    Public max_pwm_1_exhaust As Integer
    Public min_pwm_2_supply As Integer
    Public max_pwm_2_supply As Integer
    Public min_pwm_2_exhaust As Integer
    Public max_pwm_2_exhaust As Integer
    Public min_pwm_4_supply As Integer
    Public max_pwm_4_supply As Integer
    Public min_pwm_4_exhaust As Integer
    Public max_pwm_4_exhaust As Integer
    Public min_pwm_5_supply As Integer
    Public max_pwm_5_supply As Integer
    Public min_pwm_5_exhaust As Integer
    Public max_pwm_5_exhaust As Integer
    Public comms_count_test As Integer
    Public rpm_count As Integer
    Public pwm_frequency1 As Byte
    Public pwm_frequency2 As Byte
    Public pwm_frequency3 As Byte
    Public pwm_frequency4 As Byte
    Public pwm_frequency5 As Byte
    Public pwm_frequency6 As Byte
    Public filter_calculation As Boolean
    Public rpm_supply_clean_filter_pos As Integer
    Public rpm_supply_clean_filter_neg As Integer
    Public rpm_exhaust_clean_filter_pos As Integer
    Public rpm_exhaust_clean_filter_neg As Integer
    Public zone_pressure_units As Boolean
    Public co2_low As Byte
    Public co2_high As Byte
    Public co2_value As Integer
    Public temperature_hi As Byte
    Public humidity_hi As Byte

    Public temperature_value As Integer
    Public humidity_value As Integer
    Public ammonia_val As Integer
    Public client As String
    Public model As String
    Public ammonia_enabled As Boolean
    Public temp_humidity_enabled As Boolean
    Public co2_enabled As Boolean
    Public serial_number As String
    Public monitor_fuse1 As Boolean
    Public monitor_fuse2 As Boolean
    Public monitor_fuse3 As Boolean
    Public monitor_fuse4 As Boolean
    Public monitor_fuse5 As Boolean
    Public monitor_fuse6 As Boolean
    Public monitor_fuse7 As Boolean
    Public monitor_fuse8 As Boolean
    Public monitor_fuse9 As Boolean
    Public monitor_fuse10 As Boolean
    Public monitor_fuse11 As Boolean
    Public monitor_fuse12 As Boolean
    Public monitor_fuse13 As Boolean
    Public monitor_fuse14 As Boolean
    Public monitor_fuse15 As Boolean
    Public monitor_fuse16 As Boolean
    Public pressure_hi_alarm As Decimal
    Public pressure_low_alarm As Decimal
    Public supply_fans_zone1 As Integer
    Public exhaust_fans_zone1 As Integer
    Public co2_alarm_level As Integer
    Public temperature_high_alarm As Byte
    Public temperature_low_alarm As Byte
    Public humidity_high_alarm As Byte
    Public humidity_low_alarm As Byte
    Public ammonia_calibration As Decimal
    Public co2_calibration As Decimal
    Public temperature_calibration As Decimal
    Public humidity_calibration As Decimal
    Public max_rpm_supply As Integer
    Public max_rpm_exhaust As Integer
    Public min_rpm As Integer
    Public filter_positive As Integer
    Public filter_negative As Integer
    Public rpm_range1 As Integer
    Public rpm_range2 As Integer
    Public rpm_running As Integer
    Public screen_shutdown As Integer
    ''' <summary>
    ''' Both Form9 return buttons reset this to 0 when handing over to Form1.
    ''' </summary>
    Public screen_time As Integer
    Public screen_asleep As Boolean
    Public bioscreen_zero_cal As Decimal
    Public nh3_zero_cal As Integer
    Public co2_zero_cal As Integer
    Public pz1_scale_factor As Integer
    Public pz2_scale_factor As Integer
    Public bioscreen_scale_factor As Integer
    Public pwm_save_time As Integer
    Public count_seconds As Integer
    Public count_minutes As Integer
    Public efz1_average As Integer
    Public efz1_running As Integer
    Public sfz1_average As Integer
    Public sfz1_running As Integer
    ''' <summary>
    ''' These are Integer running totals, so with default overflow checking, accumulating past
    ''' roughly 2.1 billion raises an OverflowException.
    ''' </summary>
    Public rpm1_total As Integer
    Public rpm1_average As Integer
    Public rpm2_total As Integer
    Public rpm2_average As Integer
    Public rpm3_total As Integer
    Public rpm3_average As Integer
    Public rpm4_total As Integer
    Public rpm4_average As Integer
    Public rpm5_total As Integer
    Public rpm5_average As Integer
    Public rpm6_total As Integer
    Public rpm6_average As Integer
    Public supply_min_damper As Decimal
    Public supply_max_damper As Decimal
    Public exhaust_min_damper As Decimal
    Public exhaust_max_damper As Decimal
    Public on_time1_hours As Integer
    Public off_time1_hours As Integer
    Public on_time2_hours As Integer
    Public off_time2_hours As Integer
    Public on_time1_minutes As Integer
    Public off_time1_minutes As Integer
    Public on_time2_minutes As Integer
    Public off_time2_minutes As Integer
    Public intensity As Integer
    Public full_on_time As Integer
    Public inputs As Integer
    Public lamp_on_time As Integer
    Public my_hour As Integer
    Public my_minute As Integer
    ''' <summary>
    ''' Eight Integer fields, distinct from the untyped password1 to password4 above despite the
    ''' similar names.
    ''' </summary>
    Public password_1 As Integer
    Public password_2 As Integer
    Public password_3 As Integer
    Public password_4 As Integer
    Public password_5 As Integer
    Public password_6 As Integer
    Public password_7 As Integer
    Public password_8 As Integer
    Public waiting_valid As Boolean
    Public password1_valid As Boolean
    Public password2_valid As Boolean
    ''' <summary>
    ''' Form9 sets this True whenever it gains focus; nothing in Form9 sets it back to False.
    ''' </summary>
    Public screen_showing As Boolean
    Public initial As Boolean
    Public supply_fans_neg As Integer
    Public exhaust_fans_neg As Integer
    Public supply_motor_pos_filter As Integer
    Public exhaust_motor_pos_filter As Integer
    Public supply_motor_neg_filter As Integer
    Public exhaust_motor_neg_filter As Integer
    Public max_rpm_supply_fan2 As Integer
    Public max_rpm_exhaust_fan5 As Integer
    Public running_count As Integer
End Module
End Namespace
