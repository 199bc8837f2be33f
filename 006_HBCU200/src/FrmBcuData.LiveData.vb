Imports NorleNix
Imports NorleNix.SharedFun

''' <summary>
''' Live BCU data: the step machine fills RealTimeData (registers 61.., offsets in Mod_Enums_HBCU200.Monitor)
''' and RealTimeByteData (registers 0..14, the JianKong words) while ComCmd.RMonitorConfig is set; Timer1
''' shows them.
''' </summary>
Partial Public Class FrmBcuData

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Function M(ByVal item As Monitor) As UInt16
        ' Every display helper reads through here, so a label shows whatever the step machine last
        ' stored in RealTimeData; the timer itself sends no request.
        Return RealTimeData(item)
    End Function

    ''' <summary>0.1 units, unsigned.</summary>
    Private Function D1(ByVal item As Monitor) As String
        ' Tenths of a unit, for example a raw 523 is shown as "52.3".
        Return Format(M(item) / 10, "0.0")
    End Function

    ''' <summary>Cell voltages are in 0.0001 V, as in the event log.</summary>
    Private Function V4(ByVal item As Monitor) As String
        ' For example a raw 32100 is shown as "3.210".
        Return Format(M(item) / 10000, "0.000")
    End Function

    ''' <summary>A 32-bit value from its L and H registers, in 0.1 units.</summary>
    Private Function L32(ByVal low As Monitor) As String
        ' The H register must be the offset right after L, so the Monitor enum has to keep each L
        ' entry just before its H. For example H = 1 and L = 0 give 65536, shown as "6553.6".
        Return Format(CU16toU32(M(low + 1), M(low)) / 10, "0.0")
    End Function

    ''' <summary>High byte BMU, low byte position: &amp;H0305 gives "BMU3-5".</summary>
    Private Function Sn(ByVal item As Monitor) As String
        Return "BMU" & (M(item) >> 8) & "-" & (M(item) And &HFF)
    End Function

    Private Sub ShowBit(ByVal pic As PictureBox, ByVal word As UInt16, ByVal bit As Integer)
        ' The box is green while the bit is set and transparent while it is clear.
        pic.BackColor = IIf(BitUshortN(word, bit), Color.LimeGreen, Color.Transparent)
    End Sub

    ''' <summary>Lists the alarms of one level: bit b of its two JianKong words is event text 1 + b.</summary>
    Private Sub ShowAlarms(ByVal lst As ListBox, ByVal word As Integer)
        Dim items As New List(Of String)
        ' Bits 0..15 come from the level's first word and bits 16..31 from the next. For example b
        ' = 17 tests bit 1 of word + 1 and shows event text 18. Event text 0 is never shown here.
        For b As Integer = 0 To 31
            If BitUshortN(RealTimeByteData(word + b \ 16), b Mod 16) Then items.Add(GetLanString(1 + b, Event_Info_C, Event_Info_TW, Event_Info_E))
        Next
        ' An empty level shows a single "no alarm" line, so the list is never blank.
        If items.Count = 0 Then items.Add(GetStr(UseStr.无报警))
        ' The list is cleared and refilled only when the joined texts differ, not on every tick.
        If String.Join("|", items) <> String.Join("|", lst.Items.Cast(Of String)()) Then
            lst.Items.Clear()
            lst.Items.AddRange(items.ToArray())
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label18.Text = M(Monitor.BMS系统状态)
        Label13.Text = D1(Monitor.电池组SOC) & "%"
        Label49.Text = GetLanString(M(Monitor.充放电状态), ChargeState_C, ChargeState_TW, ChargeState_E)
        Label91.Text = D1(Monitor.电池组总电压V)
        Label32.Text = GetMonitorValue(M(Monitor.电池组电流), 1)
        Label22.Text = D1(Monitor.电池SOH)
        Label34.Text = M(Monitor.电池簇平均循环次数)
        Label107.Text = D1(Monitor.出线端电压)

        Label35.Text = V4(Monitor.单体最高电压) : Label39.Text = Sn(Monitor.单体最高电压电池编号)
        Label92.Text = V4(Monitor.单体最低电压) : Label40.Text = Sn(Monitor.单体最低电压电池编号)
        Label93.Text = V4(Monitor.电芯平均电压)
        Label94.Text = V4(Monitor.电池组压差)
        Label104.Text = M(Monitor.在线电池总数)

        Label95.Text = GetMonitorValue(M(Monitor.单体最高温度)) : Label41.Text = Sn(Monitor.单体最高温度传感器编号)
        Label96.Text = GetMonitorValue(M(Monitor.单体最低温度)) : Label42.Text = Sn(Monitor.单体最低温度传感器编号)
        Label97.Text = GetMonitorValue(M(Monitor.电芯平均温度))
        Label98.Text = GetMonitorValue(M(Monitor.电池组温差))
        Label105.Text = M(Monitor.在线温感总数)
        Label115.Text = GetMonitorValue(M(Monitor.连接器最高温度)) : Label111.Text = Sn(Monitor.连接器最高温度温感编号)
        Label56.Text = GetMonitorValue(M(Monitor.环境温度))

        Label99.Text = D1(Monitor.最大充电电流)
        Label100.Text = D1(Monitor.最大放电电流)
        Label101.Text = D1(Monitor.最大充电截止电压)
        Label102.Text = M(Monitor.系统正极绝缘电阻)
        Label103.Text = M(Monitor.系统负极绝缘电阻)

        Label71.Text = L32(Monitor.日充电电能L)
        Label70.Text = L32(Monitor.日放电电能L)
        Label69.Text = L32(Monitor.累计充电电能L)
        Label68.Text = L32(Monitor.累计放电电能L)
        Label48.Text = D1(Monitor.日充电容量)
        Label47.Text = D1(Monitor.日放电容量)
        Label46.Text = L32(Monitor.累计充电容量L)
        Label45.Text = L32(Monitor.累计放电容量L)

        ' The year register holds two digits. It is prefixed with "20", and every part is padded
        ' to two digits.
        Label21.Text = "20" & Format(M(Monitor.年), "00") & "-" & Format(M(Monitor.月), "00") & "-" & Format(M(Monitor.日), "00") & " " &
            Format(M(Monitor.时), "00") & ":" & Format(M(Monitor.分), "00") & ":" & Format(M(Monitor.秒), "00")
        Label114.Text = M(Monitor.SD卡状态)
        Label117.Text = M(Monitor.剩余容量)
        Label121.Text = M(Monitor.总容量)

        ' The three alarm levels each take two consecutive JianKong words, starting at JianKong1,
        ' JianKong4 and JianKong7.
        ShowAlarms(ListBox1, JianKong.JianKong1)
        ShowAlarms(ListBox2, JianKong.JianKong4)
        ShowAlarms(ListBox3, JianKong.JianKong7)

        Dim ins() As PictureBox = {PictureBoxIn1, PictureBoxIn2, PictureBoxIn3, PictureBoxIn4}
        For i As Integer = 0 To 3
            ' Inputs 1..4 are bits 0..3 of JianKong13.
            ShowBit(ins(i), RealTimeByteData(JianKong.JianKong13), i)
        Next
        Dim outs() As PictureBox = {PictureBoxOut1, PictureBoxOut2, PictureBoxOut3, PictureBoxOut4, PictureBoxOut5, PictureBoxOut6, PictureBoxOut7}
        Dim onBtns() As Button = {BtnA_1, BtnA_2, BtnA_3, BtnA_4, BtnA_5, BtnA_6, BtnA_7}
        Dim offBtns() As Button = {BtnB_1, BtnB_2, BtnB_3, BtnB_4, BtnB_5, BtnB_6, BtnB_7}
        For i As Integer = 0 To 6
            ' Outputs 1..7 are bits 0..6 of JianKong14. Output i + 1 takes its content setting
            ' from entry 2 * i + 1 of block 2300, so output 1 uses entry 1 and output 7 uses entry
            ' 13.
            ShowBit(outs(i), RealTimeByteData(JianKong.JianKong14), i)
            ' The output's content setting (2300 block, refreshed by the step machine) decides whether it is remote controlled.
            RemoteOutput(BigConfig_2300.ConfigList(2 * i + 1).ModValue, onBtns(i), offBtns(i))
        Next
        ' The manual balancing switch also lives in JianKong14, at the bit named by the JianKong14
        ' enum.
        ShowBit(PictureBox4, RealTimeByteData(JianKong.JianKong14), JianKong14.遥控手动均衡指令开关状态)
    End Sub

    Private Sub FrmBcuData_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The timer stops and the request flag is cleared, so the step machine is no longer asked
        ' for live data after the screen closes.
        Timer1.Enabled = False
        Common.ComCmd.RMonitorConfig = False
    End Sub
End Class
