' Shows the module's clock, accumulated supply times, energy totals, close counts and RS485
' settings, and queues writes that change the clock or preset the counters. Load fills the combo
' boxes, sets captions for the chosen language, starts Timer1 and calls DisplayData once.
' DisplayData then runs on every tick, reading the shared RealTimeData array and
' BigConfig_3400.ConfigList. Each Set handler calls ShowPassWordInPutAdjust and, only while
' WriteJZData is zero, fills JZDataBuf with 16-bit words. It then sets WriteJZData to Addr_Monitor
' plus the first register offset, so at most one write is pending at a time.
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Imports NorleNix.SharedFun
Imports BMS_Module2.Common_880
Imports BMS_Module2.Define_880
Imports BMS_Module2.Mod_Enum_880
Imports BMS_Module2.ParaSet_880

Partial Public Class Frm_DateTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the shared flags RMonitorConfig and OnCommunicationSet and resets times, then calls
    ''' DisplayData before the first tick so the labels never show designer text.
    ''' </summary>
    Private Sub Frm_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = (True)
        RMonitorConfig = True

        OnCommunicationSet = True
        times = 0
        DisplayData()
        ' Both pickers start at the current moment, so pressing TimeSet_Command without editing
        ' writes roughly the PC time.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now

        ' Both baud-rate combos take the Bit_C list directly, the same for every language, while
        ' the parity and function combos get a per-language list through AddComboItem.
        ComboBox3.Items.AddRange(Bit_C)
        ComboBox2.Items.AddRange(Bit_C)

        ' ComboBox1 and ComboBox4 offer only the stop-bit values 1 and 2.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("1")
        ComboBox1.Items.Add("2")

        ComboBox4.Items.Clear()
        ComboBox4.Items.Add("1")
        ComboBox4.Items.Add("2")

        AddComboItem(ComboBox5, Partial_C, Partial_TW, Partial_E)
        AddComboItem(ComboBox7, Partial_C, Partial_TW, Partial_E)

        AddComboItem(ComboBox6, Comm_FUN_C, Comm_FUN_TW, Comm_FUN_E)
        AddComboItem(ComboBox8, Comm_FUN_C, Comm_FUN_TW, Comm_FUN_E)

        ' Each combo must hold at least one item here, or setting SelectedIndex to 0 throws
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        ComboBox6.SelectedIndex = 0
        ComboBox7.SelectedIndex = 0
        ComboBox8.SelectedIndex = 0

        ' Any Language value not matched below leaves the designer captions unchanged; every
        ' branch gives all nineteen numbered Set buttons the same caption.
        Select Case Language
            Case NorleNix.Common._Language.简体中文
                GroupBox2.Text = "通讯设置"
                Groupbox11.Text = "日期/时间 "
                Groupbox12.Text = "设置模块日期/时间"
                LblC_11.Text = "日期 "
                LblC_12.Text = "时间"
                TimeSet_Command.Text = "设置"
                PCTime_Command.Text = "与电脑时间同步"

                Groupbox13.Text = "当前模块"
                LblC_13.Text = "模块日期(yyyy-mm-dd)"
                LblC_14.Text = "模块时间(hh:mm:ss)"

                GroupBox5.Text = "累计 "
                Label87.Text = "上次连续供电时间"
                Label89.Text = "S1累计供电时间"
                Label91.Text = "S2累计供电时间"
                Label93.Text = "S1累计有功电能(kWh)"
                Label95.Text = "S2累计有功电能(kWh)"
                Label97.Text = "S1累计无功电能(kvarh)"
                Label99.Text = "S2累计无功电能(kvarh)"
                Label101.Text = "S1累计合闸次数"
                Label107.Text = "S2累计合闸次数"
                Label17.Text = "S1旁路累计合闸次数"
                Label15.Text = "S2旁路累计合闸次数"

                Label24.Text = "RS485-1波特率"
                Label19.Text = "RS485-1停止位"
                Label22.Text = "RS485-2波特率"
                Label26.Text = "RS485-2停止位"
                Label8.Text = "RS485-1奇偶校验"
                Label10.Text = "RS485-1遥调遥控"
                Label13.Text = "RS485-2奇偶校验"
                Label14.Text = "RS485-2遥调遥控"

                Label2.Text = "小时"
                Label1.Text = "分钟"
                Label4.Text = "小时"
                Label3.Text = "分钟"
                Label6.Text = "小时"
                Label5.Text = "分钟"

                Button1.Text = "设置"
                Button2.Text = "设置"
                Button3.Text = "设置"
                Button4.Text = "设置"
                Button5.Text = "设置"
                Button6.Text = "设置"
                Button7.Text = "设置"
                Button8.Text = "设置"
                Button9.Text = "设置"
                Button13.Text = "设置"
                Button14.Text = "设置"
                Button15.Text = "设置"
                Button16.Text = "设置"
                Button17.Text = "设置"
                Button18.Text = "设置"
                Button10.Text = "设置"
                Button11.Text = "设置"
                Button12.Text = "设置"
                Button19.Text = "设置"

            Case NorleNix.Common._Language.繁体中文
                GroupBox2.Text = "通訊設置"
                Groupbox11.Text = "日期/時間 "
                Groupbox12.Text = "設置模塊日期/時間"
                LblC_11.Text = "日期 "
                LblC_12.Text = "時間"
                TimeSet_Command.Text = "設置"
                PCTime_Command.Text = "與電腦時間同步"

                Groupbox13.Text = "當前模塊"
                LblC_13.Text = "模塊日期(yyyy-mm-dd)"
                LblC_14.Text = "模塊時間(hh:mm:ss)"

                GroupBox5.Text = "累計 "
                Label87.Text = "上次連續受電時間"
                Label89.Text = "S1累計供電時間"
                Label91.Text = "S2累計供電時間"
                Label93.Text = "S1累計有功電能(kWh)"
                Label95.Text = "S2累計有功電能(kWh)"
                Label97.Text = "S1累計無功電能(kvarh)"
                Label99.Text = "S2累計無功電能(kvarh)"
                Label101.Text = "S1累計合閘次數"
                Label107.Text = "S2累計合閘次數"
                Label17.Text = "S1旁路累計合閘次數"
                Label15.Text = "S2旁路累計合閘次數"

                Label24.Text = "RS485-1波特率"
                Label19.Text = "RS485-1停止位"
                Label22.Text = "RS485-2波特率"
                Label26.Text = "RS485-2停止位"
                Label8.Text = "RS485-1奇偶校驗"
                Label10.Text = "RS485-1遙調遙控"
                Label13.Text = "RS485-2奇偶校驗"
                Label14.Text = "RS485-2遙調遙控"

                Label2.Text = "小時"
                Label1.Text = "分鐘"
                Label4.Text = "小時"
                Label3.Text = "分鐘"
                Label6.Text = "小時"
                Label5.Text = "分鐘"

                Button1.Text = "設置"
                Button2.Text = "設置"
                Button3.Text = "設置"
                Button4.Text = "設置"
                Button5.Text = "設置"
                Button6.Text = "設置"
                Button7.Text = "設置"
                Button8.Text = "設置"
                Button9.Text = "設置"
                Button13.Text = "設置"
                Button14.Text = "設置"
                Button15.Text = "設置"
                Button16.Text = "設置"
                Button17.Text = "設置"
                Button18.Text = "設置"
                Button10.Text = "設置"
                Button11.Text = "設置"
                Button12.Text = "設置"
                Button19.Text = "設置"

            Case NorleNix.Common._Language.英文
                GroupBox2.Text = "Communications Options"
                Groupbox11.Text = "Date/Time "
                Groupbox12.Text = "Set Value"
                LblC_11.Text = "Date "
                LblC_12.Text = "Time"
                TimeSet_Command.Text = "Set"
                PCTime_Command.Text = "Use PC Time"
                Groupbox13.Text = "Current Module"
                LblC_13.Text = "Module Date"
                LblC_14.Text = "Module Time"

                GroupBox5.Text = "Total "

                ' Only the English caption depends on the configured controller, gaining the LOAD1
                ' suffix when ContrConfigName is "HBCU100".
                Label87.Text = IIf(ContrConfigName = "HBCU100", "LastCont. Electrical LOAD1", "LastCont. Electrical")
                Label89.Text = "S1 Total Supply Time"
                Label91.Text = "S2 Total Supply Time"
                Label93.Text = "S1 Total kWh"
                Label95.Text = "S2 Total kWh"
                Label97.Text = "S1 Total kvarh"
                Label99.Text = "S2 Total kvarh"
                Label101.Text = "QS1 Total Close Nums"
                Label107.Text = "QS2 Total Close Nums"
                Label17.Text = "Bypass S1 Total Close Nums"
                Label15.Text = "Bypass S2 Total Close Nums"

                Label2.Text = "h"
                Label1.Text = "min"
                Label4.Text = "h"
                Label3.Text = "min"
                Label6.Text = "h"
                Label5.Text = "min"

                Label24.Text = "RS485-1 Baud Rate"
                Label19.Text = "RS485-1 Stop Bit"
                Label22.Text = "RS485-2 Baud Rate"
                Label26.Text = "RS485-2 Stop Bit"
                Label8.Text = "RS485-1 Parity"
                Label10.Text = "RS485-1 Communication Set"
                Label13.Text = "RS485-2 Parity"
                Label14.Text = "RS485-2 Communication Set"

                Button1.Text = "Set"
                Button2.Text = "Set"
                Button3.Text = "Set"
                Button4.Text = "Set"
                Button5.Text = "Set"
                Button6.Text = "Set"
                Button7.Text = "Set"
                Button8.Text = "Set"
                Button9.Text = "Set"
                Button13.Text = "Set"
                Button14.Text = "Set"
                Button15.Text = "Set"
                Button16.Text = "Set"
                Button17.Text = "Set"
                Button18.Text = "Set"
                Button10.Text = "Set"
                Button11.Text = "Set"
                Button12.Text = "Set"
                Button19.Text = "Set"

        End Select

    End Sub
    ''' <summary>
    ''' Either disables every Set button and shows placeholders, or enables them and formats live
    ''' values. The first path runs when either error flag is set or the monitored controller name
    ''' differs from the configured one. Because "=" binds tighter than Or, the test reads
    ''' ComData_Err Or (Com_Err = True).
    ''' </summary>
    Private Sub DisplayData()
        If ComData_Err Or Com_Err = True Or ContrMonitorName <> ContrConfigName Then

            TimeSet_Command.Enabled = (False)
            PCTime_Command.Enabled = (False)
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
            Button13.Enabled = False
            Button14.Enabled = False
            Button15.Enabled = False
            Button16.Enabled = False
            Button17.Enabled = False
            Button18.Enabled = False
            Button10.Enabled = False
            Button11.Enabled = False
            Button12.Enabled = False
            Button19.Enabled = False

            ' Placeholders keep the yyyy-mm-dd and hh:mm:ss shape so the layout does not shift
            ' when data returns.
            LblV_11.Text = "XXXX" + " - " + "XX" + " - " + "XX"
            LblV_12.Text = "XX" & ":" & "XX" & ":" & "XX"
            Label88.Text = "---"
            Label90.Text = "---"
            Label92.Text = "---"
            Label94.Text = "---"
            Label96.Text = "---"
            Label98.Text = "---"
            Label100.Text = "---"
            Label109.Text = "---"
            Label110.Text = "---"
            Label18.Text = "---"
            Label16.Text = "---"
            Label20.Text = "---"
            Label21.Text = "---"
            Label23.Text = "---"
            Label25.Text = "---"
            Label7.Text = "---"
            Label9.Text = "---"
            Label11.Text = "---"
            Label12.Text = "---"

        Else
            TimeSet_Command.Enabled = (True)
            PCTime_Command.Enabled = (True)
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True
            Button13.Enabled = True
            Button14.Enabled = True
            Button15.Enabled = True
            Button16.Enabled = True
            Button17.Enabled = True
            Button18.Enabled = True
            Button10.Enabled = True
            Button11.Enabled = True
            Button12.Enabled = True
            Button19.Enabled = True

            ' The year register holds only two digits, so "20" is prefixed; a stored 7 becomes
            ' "2007". Offsets 100 to 102 are year, month and day, and 104 to 106 are hours,
            ' minutes and seconds. Offset 103 is skipped, matching the &HFFFF filler the time
            ' writes put in slot 3.
            LblV_11.Text = "20" & Format(RealTimeData(100), "00") & "-" & Format(RealTimeData(101), "00") & "-" & Format(RealTimeData(102), "00")
            LblV_12.Text = Format(RealTimeData(104), "00") & ":" & Format(RealTimeData(105), "00") & ":" & Format(RealTimeData(106), "00")
            ' Hours at 114 are shown unpadded, while minutes and seconds at 115 and 116 are padded
            ' to two digits; Button1 writes these same registers.
            Label88.Text = CUInt(RealTimeData(114)) & ":" & Format(RealTimeData(115), "00") & ":" & Format(RealTimeData(116), "00")
            ' Hour totals span two registers, high word first, at 118 and 117. A high word of 1
            ' and a low word of 10 give 65546 hours. CDbl makes the multiplication floating point
            ' before the words are combined.
            Label90.Text = CDbl(RealTimeData(118)) * 65536 + RealTimeData(117) & ":" & Format(RealTimeData(119), "00") & ":" & Format(RealTimeData(120), "00")
            Label92.Text = CDbl(RealTimeData(122)) * 65536 + RealTimeData(121) & ":" & Format(RealTimeData(123), "00") & ":" & Format(RealTimeData(124), "00")
            ' Energy is a low/high register pair scaled by ten and shown with one decimal, so
            ' words 1234 and 0 display 123.4. The pairs are 125/126 and 131/132 for kWh and
            ' 127/128 and 133/134 for kvarh, the same offsets Button4 to Button7 write.
            Label94.Text = Format(Cint32(CUInt(CDbl(RealTimeData(126)) * 65536 + RealTimeData(125))) / 10, "0.0")
            Label96.Text = Format(Cint32(CUInt(CDbl(RealTimeData(132)) * 65536 + RealTimeData(131))) / 10, "0.0")
            Label98.Text = Format(Cint32(CUInt(CDbl(RealTimeData(128)) * 65536 + RealTimeData(127))) / 10, "0.0")
            Label100.Text = Format(Cint32(CUInt(CDbl(RealTimeData(134)) * 65536 + RealTimeData(133))) / 10, "0.0")
            ' Close counts are unscaled register pairs: 129/130 and 135/136 for S1 and S2, and
            ' 151/152 and 153/154 for the bypass counts.
            Label109.Text = CDbl(RealTimeData(130)) * 65536 + RealTimeData(129)
            Label110.Text = CDbl(RealTimeData(136)) * 65536 + RealTimeData(135)
            Label18.Text = CDbl(RealTimeData(152)) * 65536 + RealTimeData(151)
            Label16.Text = CDbl(RealTimeData(154)) * 65536 + RealTimeData(153)
            ' RS485-1 settings come from ConfigList entries 5, 6, 7 and 12. Entries 5, 7 and 12
            ' are turned into text through GetDisplayStr with the same lists the combos use, while
            ' entry 6 is shown as a plain number.
            Label21.Text = GetDisplayStr(Bit_C, Bit_C, Bit_C, BigConfig_3400.ConfigList(5).ModValue)
            'RS4851
            Label20.Text = CUInt(BigConfig_3400.ConfigList(6).ModValue)
            'Parity
            Label7.Text = GetDisplayStr(Partial_C, Partial_TW, Partial_E, BigConfig_3400.ConfigList(7).ModValue)
            'Remote adjust  remote control
            Label9.Text = GetDisplayStr(Comm_FUN_C, Comm_FUN_TW, Comm_FUN_E, BigConfig_3400.ConfigList(12).ModValue)
            ' RS485-2 uses entries 8, 9, 10 and 13 in the same pattern as port 1.
            Label23.Text = GetDisplayStr(Bit_C, Bit_C, Bit_C, BigConfig_3400.ConfigList(8).ModValue)
            Label25.Text = CUInt(BigConfig_3400.ConfigList(9).ModValue)
            Label11.Text = GetDisplayStr(Partial_C, Partial_TW, Partial_E, BigConfig_3400.ConfigList(10).ModValue)
            Label12.Text = GetDisplayStr(Comm_FUN_C, Comm_FUN_TW, Comm_FUN_E, BigConfig_3400.ConfigList(13).ModValue)
        End If
    End Sub
    ''' <summary>
    ''' Re-running DisplayData on each tick also re-enables the Set buttons once the error flags
    ''' clear or the controller names match again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DisplayData()
    End Sub

    ''' <summary>
    ''' Builds the seven-word clock block for register offset 100. Substring(2) keeps the last two
    ''' year digits, so a year ending in 31 is written as 31, matching how DisplayData prefixes
    ''' "20". Slot 3 fills the unused offset 103 with &amp;HFFFF, and slots 4 to 6 hold hours,
    ''' minutes and seconds.
    ''' </summary>
    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ShowPassWordInPutAdjust()
        ' While an earlier write is still pending (WriteJZData nonzero), the click does nothing,
        ' so that buffer is never replaced.
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 6)
            JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
            JZDataBuf(1) = DateTimePicker1.Value.Month
            JZDataBuf(2) = DateTimePicker1.Value.Day
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = DateTimePicker2.Value.Hour
            JZDataBuf(5) = DateTimePicker2.Value.Minute
            JZDataBuf(6) = DateTimePicker2.Value.Second

            ' WriteJZData is assigned only after every buffer slot is filled, so a nonzero value
            ' always refers to a complete block.
            WriteJZData = Addr_Monitor + 100
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same seven-word layout and target as TimeSet_Command, but every field is taken from the PC
    ''' clock instead of the pickers.
    ''' </summary>
    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 6)
            JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))
            JZDataBuf(1) = Now.Month
            JZDataBuf(2) = Now.Day
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = Now.Hour
            JZDataBuf(5) = Now.Minute
            JZDataBuf(6) = Now.Second

            WriteJZData = Addr_Monitor + 100
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Presets the last continuous supply time at offset 114: hours from NumericUpDown2, minutes
    ''' from NumericUpDown1, and seconds forced to zero.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 2)
            JZDataBuf(0) = NumericUpDown2.Value
            JZDataBuf(1) = NumericUpDown1.Value
            JZDataBuf(2) = 0

            WriteJZData = Addr_Monitor + 114
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Presets the S1 supply-time total at offset 117. Hours are split into low and high words in
    ''' the same order DisplayData reads them, so 70000 hours become 4464 and 1. Minutes come from
    ''' NumericUpDown3 and seconds are zeroed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 3)
            JZDataBuf(0) = CLng(NumericUpDown4.Value) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown4.Value) >> 16
            JZDataBuf(2) = NumericUpDown3.Value
            JZDataBuf(3) = 0
            WriteJZData = Addr_Monitor + 117
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same layout as Button2 for the S2 supply-time total at offset 121, using NumericUpDown8 for
    ''' hours and NumericUpDown7 for minutes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 3)
            JZDataBuf(0) = CLng(NumericUpDown8.Value) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown8.Value) >> 16
            JZDataBuf(2) = NumericUpDown7.Value
            JZDataBuf(3) = 0

            WriteJZData = Addr_Monitor + 121
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Scales by ten to undo the display's division, so 123.4 kWh becomes 1234 before splitting
    ''' into low and high words at offset 125. CLng rounds halves to even, so 123.45 is stored as
    ''' 1234.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 1)
            JZDataBuf(0) = CLng(NumericUpDown9.Value * 10) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown9.Value * 10) >> 16
            WriteJZData = Addr_Monitor + 125
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' S2 kWh preset at offset 131, scaled and split like Button4.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 1)
            JZDataBuf(0) = CLng(NumericUpDown10.Value * 10) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown10.Value * 10) >> 16
            WriteJZData = Addr_Monitor + 131
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' S1 kvarh preset at offset 127, scaled and split like Button4.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 1)
            JZDataBuf(0) = CLng(NumericUpDown11.Value * 10) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown11.Value * 10) >> 16
            WriteJZData = Addr_Monitor + 127
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' S2 kvarh preset at offset 133, scaled and split like Button4.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 1)
            JZDataBuf(0) = CLng(NumericUpDown12.Value * 10) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown12.Value * 10) >> 16
            WriteJZData = Addr_Monitor + 133
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' S1 close count preset at offset 129, written as an unscaled low/high word pair.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowPassWordInPutAdjust()
        If WriteJZData = 0 Then
            ReDim JZDataBuf(0 To 1)
            JZDataBuf(0) = CLng(NumericUpDown13.Value) And &HFFFF
            JZDataBuf(1) = CLng(NumericUpDown13.Value) >> 16
            WriteJZData = Addr_Monitor + 129
            Exit Sub
        End If
    End Sub

End Class
