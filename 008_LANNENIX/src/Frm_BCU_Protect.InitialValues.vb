Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic

Partial Public Class Frm_BCU_Protect
	Inherits System.Windows.Forms.Form

    '设置初始值 '设置控件范围
    Private Sub SetInitVal()
        ' The branch is chosen by an exact, character-for-character match of Me.Tag against these
        ' labels, so Tag must hold one of them before this runs. Any other text, or a Tag that was
        ' never set, matches no label and falls to Case Else, which applies the voltage settings.
        Select Case CStr(Me.Tag)
            ' Each branch fills six threshold fields (EditConfig_4, 6, 3, 1, 10, 8), each followed
            ' by its delay partner (5, 0, 2, 7, 9, 11). The pairing 4/5, 6/0, 3/2, 1/7, 10/9, 8/11
            ' is the same in every branch.
            Case "总电压过高", "总电压过低", "单体压差过大", "单体过压", "单体欠压"
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_4
                    ' In every assignment in this method, CNTScale equals 10 raised to CNumPoint
                    ' and CNumIncrement equals 1 / CNTScale. Here that is scale 1, no decimals and
                    ' a step of 1, so the track limits are the plain range, 0 to 5000.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay field: CTrackMax is the displayed 6000.0 s times CNTScale 10, giving
                    ' 60000 steps of 0.1 s. Every branch writes this exact delay setup to
                    ' EditConfig_5, 0, 2, 7, 9 and 11, so a change to the delay range has to be
                    ' repeated in all of them.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_6
                    ' Same voltage threshold setup as EditConfig_4: 0 to 5000 mV in 1 mV steps.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' EditConfig_0 is the delay partner of EditConfig_6, not the first field of
                    ' the group. Its setup matches the other delay fields.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_3
                    ' Threshold field of the third pair. Its delay partner is EditConfig_2.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3. At the 10:1 scale a shown 12.5 s is track value 125,
                    ' and the 6000.0 s ceiling is 60000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_1
                    ' Threshold field of the fourth pair. Its delay partner is EditConfig_7.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1. The 0.1 s increment makes the smallest non-zero
                    ' delay 0.1 s, which is track value 1.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_10
                    ' Threshold field of the fifth pair. Its delay partner is EditConfig_9.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10. In this branch each threshold steps by whole
                    ' millivolts while its delay steps by tenths of a second, so the two members
                    ' of a pair use different scales.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_8
                    ' Threshold field of the sixth pair. Its delay partner is EditConfig_11.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Closes the voltage branch with all twelve fields EditConfig_0 to
                    ' EditConfig_11 set; EditConfig_12 gets no assignment anywhere in this method.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '-----------------------------------------------------------------------------------
            Case "充电温度过高", "充电温度过低", "放电温度过高", "放电温度过低", "高压箱温度高", "高压连接器温度高"
                '         (设置参数:1,范围:(-40.0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:-40)
                With EditConfig_4
                    ' With a 0.1 °C step at scale 10, the range -40.0 to 125.0 °C becomes track
                    ' limits -400 and 1250. The CRange text is a separate literal from these
                    ' numbers, so both must be edited together.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(-40.0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = -400 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4. Its track range stays 0 to 60000 even though the
                    ' threshold beside it now reaches down to -400.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(-40.0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:-40)
                With EditConfig_6
                    ' Same signed temperature range as EditConfig_4: -400 to 1250 in tenths of a
                    ' degree.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(-40.0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = -400 : .CUnit = "°C"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' EditConfig_0 again carries the delay for EditConfig_6, unchanged from the
                    ' voltage branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(-40.0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:-40)
                With EditConfig_3
                    ' All six temperature thresholds share one range, so a change to the limits
                    ' must be repeated in each of them.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(-40.0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = -400 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3. Switching the thresholds from mV to °C leaves every
                    ' delay field exactly as the voltage branch set it; a shown 90.0 s is still
                    ' track value 900.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(-40.0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:-40)
                With EditConfig_1
                    ' Fourth temperature threshold. A shown -12.5 °C is track value -125, which
                    ' lies inside the -400 to 1250 span.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(-40.0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = -400 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1. The threshold beside it has 1651 track positions
                    ' (-400 to 1250), while this delay has 60001 (0 to 60000).
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(-40.0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:-40)
                With EditConfig_10
                    ' Fifth threshold. Every one of the six labels in this Case, including the
                    ' high-voltage box and connector temperatures, gets this -40.0 to 125.0 °C
                    ' range.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(-40.0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = -400 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10; the note above lists 最大值 6000 in seconds, which the
                    ' track limit holds as 60000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(-40.0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:-40)
                With EditConfig_8
                    ' Sixth temperature threshold. The note above gives 初始值 50, but this method
                    ' assigns no initial value; only scale, step, decimals, range text, track
                    ' limits and unit are set.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(-40.0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = -400 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Delay for EditConfig_8 and the last assignment of the temperature branch; a
                    ' shown 1.0 s here is track value 10.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '-----------------------------------------------------------------------------------------
                '温度
            Case "温度差过大"
                '         (设置参数:1,范围:(0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:0)
                With EditConfig_4
                    ' The temperature difference keeps the 125.0 upper limit but starts at 0, so
                    ' CTrackMin is 0 here instead of the -400 used for absolute temperatures.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = 0 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4. A 5.0 °C difference held for 30.0 s would sit at
                    ' track values 50 and 300 on this pair.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:0)
                With EditConfig_6
                    ' Same 0 to 1250 track range as EditConfig_4 in this branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = 0 : .CUnit = "°C"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Delay for EditConfig_6, the second threshold of the difference branch; the
                    ' 6000.0 s ceiling is 100 minutes.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:0)
                With EditConfig_3
                    ' Third difference threshold. 温度差过大 is the only label in this Case, so it
                    ' alone gets the 0 to 125.0 °C range.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = 0 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3; one hour, 3600.0 s, is track value 36000, well under
                    ' the 60000 limit.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:0)
                With EditConfig_1
                    ' Fourth difference threshold. With CTrackMin 0, a negative value such as -1.0
                    ' °C, track -10, lies outside this field's track range.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = 0 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1; its 0.1 s step matches the 0.1 °C step of the
                    ' threshold, both at scale 10.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:0)
                With EditConfig_10
                    ' Fifth difference threshold; the upper bound of 125.0 °C gives the same
                    ' CTrackMax of 1250 as the absolute-temperature branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = 0 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10; half a second, 0.5 s, is track value 5.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-125.0)°C,刻度:0.1°C,小数点:1,单位:°C,变差:0°C,初始值:50,最大值:125,最小值:0)
                With EditConfig_8
                    ' Sixth difference threshold; the note's 最大值 125 and 最小值 0 are in degrees,
                    ' while the track limits are those values times 10.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-125.0)°C" : .CTrackMax = 1250 : .CTrackMin = 0 : .CUnit = "°C"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last delay of the difference branch, for EditConfig_8; ten minutes, 600.0 s,
                    ' is track value 6000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '-------------------------------------------------------------------------------------------
            Case "温升过快"
                '         (设置参数:1,范围:(0-200.0)°C/s,刻度:0.1°C/s,小数点:1,单位:°C/s,变差:0°C/s,初始值:20,最大值:2000,最小值:0)
                With EditConfig_4
                    ' A rate of 0 to 200.0 °C/s at scale 10 gives track limits 0 and 2000. The
                    ' unit text °C/s appears in both CRange and CUnit and must match in each.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-200.0)°C/s" : .CTrackMax = 2000 : .CTrackMin = 0 : .CUnit = "°C/s"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4. Here both halves of each pair use scale 10, so a
                    ' rate of 2.5 °C/s and a delay of 2.5 s are both track value 25.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-200.0)°C/s,刻度:0.1°C/s,小数点:1,单位:°C/s,变差:0°C/s,初始值:20,最大值:2000,最小值:0)
                With EditConfig_6
                    ' Same 0 to 2000 track range as EditConfig_4 in this branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-200.0)°C/s" : .CTrackMax = 2000 : .CTrackMin = 0 : .CUnit = "°C/s"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Delay for EditConfig_6 in the rate branch; a shown 45.5 s is track value
                    ' 455.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-200.0)°C/s,刻度:0.1°C/s,小数点:1,单位:°C/s,变差:0°C/s,初始值:20,最大值:2000,最小值:0)
                With EditConfig_3
                    ' Third rate threshold: 0 to 200.0 °C/s, track 0 to 2000, used only for the
                    ' label 温升过快.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-200.0)°C/s" : .CTrackMax = 2000 : .CTrackMin = 0 : .CUnit = "°C/s"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3; its CTrackMax of 60000 is thirty times the rate
                    ' threshold's 2000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-200.0)°C/s,刻度:0.1°C/s,小数点:1,单位:°C/s,变差:0°C/s,初始值:20,最大值:2000,最小值:0)
                With EditConfig_1
                    ' Fourth rate threshold; 0.1 °C/s, track value 1, is its smallest non-zero
                    ' setting.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-200.0)°C/s" : .CTrackMax = 2000 : .CTrackMin = 0 : .CUnit = "°C/s"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1, set exactly as the delay fields of every other
                    ' branch; 300.0 s is track value 3000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-200.0)°C/s,刻度:0.1°C/s,小数点:1,单位:°C/s,变差:0°C/s,初始值:20,最大值:2000,最小值:0)
                With EditConfig_10
                    ' Fifth rate threshold, with the same 0 to 2000 track range as the other five
                    ' in this branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-200.0)°C/s" : .CTrackMax = 2000 : .CTrackMin = 0 : .CUnit = "°C/s"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10; a shown 7.5 s is track value 75.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-200.0)°C/s,刻度:0.1°C/s,小数点:1,单位:°C/s,变差:0°C/s,初始值:20,最大值:2000,最小值:0)
                With EditConfig_8
                    ' Sixth rate threshold. The note's 最大值 2000 is in track units, whereas the
                    ' rate shown tops out at 200.0 °C/s.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-200.0)°C/s" : .CTrackMax = 2000 : .CTrackMin = 0 : .CUnit = "°C/s"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last delay of the rate branch, for EditConfig_8; 1500.0 s is track value
                    ' 15000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '----------------------------------------------------------------------------------------------------
            Case "充电过流", "放电过流"
                '         (设置参数:1,范围:(0-1000.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:1000,最小值:0)
                With EditConfig_4
                    ' An overcurrent threshold of 0 to 1000.0 % at 0.1 % steps gives a CTrackMax
                    ' of 10000 (1000.0 × 10).
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-1000.0)%" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4. A shown 120.0 % threshold would be track value 1200,
                    ' while the delay beside it keeps its own 0 to 60000 range.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-1000.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:1000,最小值:0)
                With EditConfig_6
                    ' Same 0 to 10000 track range as EditConfig_4. Both charge and discharge
                    ' overcurrent use it.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-1000.0)%" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Delay for EditConfig_6 in the overcurrent branch; a shown 2.0 s is track
                    ' value 20.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-1000.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:1000,最小值:0)
                With EditConfig_3
                    ' Third overcurrent threshold: 1000.0 % is the ceiling at track 10000, with 0
                    ' % at track 0.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-1000.0)%" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3; 60.0 s, one minute, is track value 600.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-1000.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:1000,最小值:0)
                With EditConfig_1
                    ' Fourth overcurrent threshold. 充电过流 and 放电过流 get identical settings, so
                    ' nothing in this branch tells charge from discharge.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-1000.0)%" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1, with the same 0 to 6000.0 s range as every delay
                    ' field.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-1000.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:1000,最小值:0)
                With EditConfig_10
                    ' Fifth overcurrent threshold; its 0.1 % step gives 10001 track positions from
                    ' 0 to 10000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-1000.0)%" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10; a shown 0.3 s is track value 3.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-1000.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:1000,最小值:0)
                With EditConfig_8
                    ' Sixth overcurrent threshold, again 0 to 1000.0 %; a shown 150.0 % is track
                    ' value 1500.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-1000.0)%" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last delay of the overcurrent branch, for EditConfig_8.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '------------------------------------------------------------------------------------------------
            Case "最大充电电流超限", "最大放电电流超限"
                '         (设置参数:1,范围:(50.0-200.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:2000,最小值:500)
                With EditConfig_4
                    ' This range starts at 50.0 %, so CTrackMin is 500 (50.0 × 10). Besides -400
                    ' for temperature, this is the only lower track bound in the method that is
                    ' not 0.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(50.0-200.0)%" : .CTrackMax = 2000 : .CTrackMin = 500 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4. It starts at 0, while the threshold beside it starts
                    ' at track value 500.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(50.0-200.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:2000,最小值:500)
                With EditConfig_6
                    ' Same 500 to 2000 track range as EditConfig_4. Both the charge and discharge
                    ' current limits use it.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(50.0-200.0)%" : .CTrackMax = 2000 : .CTrackMin = 500 : .CUnit = "%"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Delay for EditConfig_6 in the current-limit branch; a shown 20.0 s is track
                    ' value 200.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(50.0-200.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:2000,最小值:500)
                With EditConfig_3
                    ' Third current-limit threshold: 50.0 % to 200.0 %, so the usable span is
                    ' 150.0 %, or 1500 track steps from 500 to 2000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(50.0-200.0)%" : .CTrackMax = 2000 : .CTrackMin = 500 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3; a shown 120.0 s is track value 1200, the same number
                    ' as a 120.0 % threshold.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(50.0-200.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:2000,最小值:500)
                With EditConfig_1
                    ' Fourth current-limit threshold. A shown 120.0 % is track value 1200, inside
                    ' 500 to 2000, while 40.0 % (track 400) falls below CTrackMin.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(50.0-200.0)%" : .CTrackMax = 2000 : .CTrackMin = 500 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1, unaffected by the non-zero lower bound of the
                    ' threshold beside it.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(50.0-200.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:2000,最小值:500)
                With EditConfig_10
                    ' Fifth current-limit threshold. Here the note's 最大值 2000 and 最小值 500 match
                    ' the track limits, not the displayed percentages.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(50.0-200.0)%" : .CTrackMax = 2000 : .CTrackMin = 500 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10; 0 to 60000 on the track.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(50.0-200.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:120,最大值:2000,最小值:500)
                With EditConfig_8
                    ' Sixth current-limit threshold, with the same 500 to 2000 track range as the
                    ' other five.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(50.0-200.0)%" : .CTrackMax = 2000 : .CTrackMin = 500 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last delay of the current-limit branch, for EditConfig_8.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '-------------------------------------------------------------------------------------------------
            Case "SOC低", "SOH低"
                '         (设置参数:1,范围:(0-100.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:500,最大值:1000,最小值:0)
                With EditConfig_4
                    ' Charge and health levels run 0 to 100.0 %, so CTrackMax is 1000 (100.0 ×
                    ' 10). Both labels in this Case share these settings.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-100.0)%" : .CTrackMax = 1000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4 in the SOC/SOH branch; a shown 10.0 s is track value
                    ' 100.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-100.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:500,最大值:1000,最小值:0)
                With EditConfig_6
                    ' Same 0 to 1000 track range as EditConfig_4 in this branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-100.0)%" : .CTrackMax = 1000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Delay for EditConfig_6; its 0 to 60000 track range is sixty times the 0 to
                    ' 1000 range of the threshold beside it.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-100.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:500,最大值:1000,最小值:0)
                With EditConfig_3
                    ' Third SOC/SOH threshold. A shown 20.5 % is track value 205, and 100.0 % is
                    ' the ceiling at 1000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-100.0)%" : .CTrackMax = 1000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3, same 0 to 6000.0 s range.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-100.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:500,最大值:1000,最小值:0)
                With EditConfig_1
                    ' Fourth SOC/SOH threshold; 0 % is track 0 and 100.0 % track 1000, so each 1 %
                    ' is 10 track steps.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-100.0)%" : .CTrackMax = 1000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1; a shown 5.0 s is track value 50.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-100.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:500,最大值:1000,最小值:0)
                With EditConfig_10
                    ' Fifth SOC/SOH threshold, 0 to 1000 on the track.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-100.0)%" : .CTrackMax = 1000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10, same settings as every delay field.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-100.0)%,刻度:0.1%,小数点:1,单位:%,变差:0%,初始值:500,最大值:1000,最小值:0)
                With EditConfig_8
                    ' Sixth SOC/SOH threshold; its CRange text "(0-100.0)%" has to agree with
                    ' CTrackMax 1000 divided by CNTScale 10.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-100.0)%" : .CTrackMax = 1000 : .CTrackMin = 0 : .CUnit = "%"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last delay of the SOC/SOH branch, for EditConfig_8.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '-----------------------------------------------------------------------------------------
            Case "绝缘阻值低"
                '         (设置参数:1,范围:(0-10000)Ω/V,刻度:1Ω/V,小数点:0,单位:Ω/V,变差:0Ω/V,初始值:0,最大值:10000,最小值:0)
                With EditConfig_4
                    ' Insulation uses scale 1 with no decimals, so the track limits 0 and 10000
                    ' equal the displayed Ω/V values. It is the only branch besides voltage that
                    ' uses whole-number steps.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-10000)Ω/V" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "Ω/V"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' Delay for EditConfig_4. In this branch the threshold is at scale 1 and the
                    ' delay at scale 10, as in the voltage branch.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-10000)Ω/V,刻度:1Ω/V,小数点:0,单位:Ω/V,变差:0Ω/V,初始值:0,最大值:10000,最小值:0)
                With EditConfig_6
                    ' Same 0 to 10000 Ω/V range as EditConfig_4, at scale 1.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-10000)Ω/V" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "Ω/V"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Delay for EditConfig_6; a shown 15.0 s is track value 150.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-10000)Ω/V,刻度:1Ω/V,小数点:0,单位:Ω/V,变差:0Ω/V,初始值:0,最大值:10000,最小值:0)
                With EditConfig_3
                    ' Third insulation threshold. A shown 500 Ω/V is track value 500, since scale
                    ' 1 leaves the value unchanged.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-10000)Ω/V" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "Ω/V"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3, same 0 to 60000 track range.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-10000)Ω/V,刻度:1Ω/V,小数点:0,单位:Ω/V,变差:0Ω/V,初始值:0,最大值:10000,最小值:0)
                With EditConfig_1
                    ' Fourth insulation threshold; its CTrackMax of 10000 is twice the 5000 used
                    ' for millivolt thresholds.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-10000)Ω/V" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "Ω/V"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1; a shown 0.1 s is track value 1.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-10000)Ω/V,刻度:1Ω/V,小数点:0,单位:Ω/V,变差:0Ω/V,初始值:0,最大值:10000,最小值:0)
                With EditConfig_10
                    ' Fifth insulation threshold, 0 to 10000 Ω/V in whole steps.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-10000)Ω/V" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "Ω/V"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-10000)Ω/V,刻度:1Ω/V,小数点:0,单位:Ω/V,变差:0Ω/V,初始值:0,最大值:10000,最小值:0)
                With EditConfig_8
                    ' Sixth insulation threshold; the unit text Ω/V appears in both CRange and
                    ' CUnit.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumPoint = 0 : .CRange = "(0-10000)Ω/V" : .CTrackMax = 10000 : .CTrackMin = 0 : .CUnit = "Ω/V"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last delay of the insulation branch, for EditConfig_8.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
            ' Only this branch assigns CNumMax and CNumMin; in the named branches CTrackMax and
            ' CTrackMin set them (divided by CNTScale). Apart from those two properties, the values
            ' here are the same as the voltage branch.
            Case Else
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_4
                    ' CNumMax and CNumMin are in displayed units (0 to 5000 mV), while CTrackMax
                    ' and CTrackMin are the displayed value times CNTScale. With CNTScale 1 the
                    ' two pairs coincide.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumMax = 5000 : .CNumMin = 0 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_5
                    ' The two limits differ by the scale factor: CNumMax 6000 is in seconds as
                    ' shown, while CTrackMax 60000 is 6000 × 10. Editing one without the other
                    ' breaks that 10:1 ratio.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumMax = 6000 : .CNumMin = 0 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_6
                    ' Like EditConfig_4, both the numeric and the track limits are 0 to 5000,
                    ' since the scale is 1.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumMax = 5000 : .CNumMin = 0 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '        (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_0
                    ' Numeric limit 6000 s against a track limit of 60000, the same 10:1
                    ' relationship as EditConfig_5.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumMax = 6000 : .CNumMin = 0 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_3
                    ' Third fallback threshold, first of the pair EditConfig_3 and EditConfig_2, 0
                    ' to 5000 mV.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumMax = 5000 : .CNumMin = 0 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_2
                    ' Delay for EditConfig_3. A shown 6000.0 s is both CNumMax 6000 and track
                    ' value 60000.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumMax = 6000 : .CNumMin = 0 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_1
                    ' Fourth fallback threshold; a shown 3650 mV is track value 3650.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumMax = 5000 : .CNumMin = 0 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_7
                    ' Delay for EditConfig_1; CNumMin 0 and CTrackMin 0 agree because zero times
                    ' any scale is zero.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumMax = 6000 : .CNumMin = 0 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_10
                    ' Fifth fallback threshold, 0 to 5000 mV.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumMax = 5000 : .CNumMin = 0 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_9
                    ' Delay for EditConfig_10, with the same CNumMax 6000 and CTrackMax 60000 as
                    ' the other fallback delays.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumMax = 6000 : .CNumMin = 0 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
                '         (设置参数:1,范围:(0-5000)mV,刻度:1mV,小数点:0,单位:mV,变差:0mV,初始值:0,最大值:5000,最小值:0)
                With EditConfig_8
                    ' Sixth fallback threshold, same 0 to 5000 mV range.
                    .CNTScale = 1 : .CNumIncrement = 1 : .CNumMax = 5000 : .CNumMin = 0 : .CNumPoint = 0 : .CRange = "(0-5000)mV" : .CTrackMax = 5000 : .CTrackMin = 0 : .CUnit = "mV"
                End With
                '         (设置参数:2,范围:(0-6000.0)s,刻度:0.1s,小数点:1,单位:s,变差:0s,初始值:0,最大值:6000,最小值:0)
                With EditConfig_11
                    ' Last assignment of the method: delay for EditConfig_8, after which every
                    ' branch has set the same twelve fields.
                    .CNTScale = 10 : .CNumIncrement = 0.1 : .CNumMax = 6000 : .CNumMin = 0 : .CNumPoint = 1 : .CRange = "(0-6000.0)s" : .CTrackMax = 60000 : .CTrackMin = 0 : .CUnit = "s"
                End With
        End Select
    End Sub
End Class
