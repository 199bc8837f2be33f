Imports NorleNix.Common
Imports LANNENIX.Define_HBCU300

Partial Public Class FrmBcuData
    Private Shared ReadOnly State_C() As String = {"静置", "充电中", "放电中", "无", "正常", "异常"}
    Private Shared ReadOnly State_TW() As String = {"靜置", "充電中", "放電中", "無", "正常", "異常"}
    Private Shared ReadOnly State_E() As String = {"Idle", "Charging", "Discharging", "None", "Normal", "Fault"}

    ''' <summary>
    ''' Shows the live values read by WorkMain step 2. RealTimeData (registers 160-306): 0 total
    ''' voltage 0.1 V, 1 current 0.1 A (signed, > 0 charging), 2 SOC 0.1 %, 3 SOH 0.1 %, 4 cycles, 5 P+
    ''' voltage 0.1 V, 6/7/8 highest/lowest/average cell mV, 9/10 their numbers (BMU in the high byte,
    ''' cell in the low byte), 11 cell difference mV, 12 online cells, 13/14/15 highest/lowest/average
    ''' temperature °C (signed), 16/17 their numbers, 18 temperature difference, 19 online sensors,
    ''' 20/21 charge/discharge current limit 0.1 A, 22/23 charge/discharge voltage limit 0.1 V, 24/25
    ''' connector highest temperature and its number, 26/27 positive/negative insulation kΩ, 28-31
    ''' high-voltage box temperatures, 32 supply voltage 0.1 V, 33-52 ten 32-bit values in 0.1 (low word
    ''' first): total and remaining energy, accumulated charge/discharge energy, accumulated
    ''' charge/discharge capacity, this time's charge/discharge capacity and charge/discharge energy,
    ''' 53 SD card (0 none, 1 normal, 2 fault), 54/55 SD free/total MB, 56-58 module time (year/month,
    ''' day/hour, minute/second, low byte first as in the event log).
    ''' RealTimeByteData (registers 100-157): 0 alarm level bits 1-3 (WorkMain), 1-4/5-8/9-12 active
    ''' serious/moderate/mild alarms (bit n of the four words = Mod_Event.Event_Info n), 13 input bits,
    ''' 14 output bits.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim D() As UShort = RealTimeData
        Label91.Text = Format(D(0) / 10, "0.0")
        Label32.Text = Format(Cint16(D(1)) / 10, "0.0")
        Label49.Text = GetDisplayStr(State_C, State_TW, State_E, If(Cint16(D(1)) > 0, 1, If(Cint16(D(1)) < 0, 2, 0)))
        Label13.Text = Format(D(2) / 10, "0.0") & "%"
        Label22.Text = Format(D(3) / 10, "0.0")
        Label34.Text = D(4)
        Label107.Text = Format(D(5) / 10, "0.0")
        Label35.Text = Format(D(6) / 1000, "0.000")
        Label92.Text = Format(D(7) / 1000, "0.000")
        Label93.Text = Format(D(8) / 1000, "0.000")
        Label39.Text = Num(D(9))
        Label40.Text = Num(D(10))
        Label94.Text = Format(D(11) / 1000, "0.000")
        Label104.Text = D(12)
        Label95.Text = Cint16(D(13))
        Label96.Text = Cint16(D(14))
        Label97.Text = Cint16(D(15))
        Label41.Text = Num(D(16))
        Label42.Text = Num(D(17))
        Label98.Text = Cint16(D(18))
        Label105.Text = D(19)
        Label99.Text = Format(D(20) / 10, "0.0")
        Label100.Text = Format(D(21) / 10, "0.0")
        Label101.Text = Format(D(22) / 10, "0.0")
        Label109.Text = Format(D(23) / 10, "0.0")
        Label115.Text = Cint16(D(24))
        Label111.Text = Num(D(25))
        Label102.Text = D(26)
        Label103.Text = D(27)
        Label56.Text = Cint16(D(28))
        Label129.Text = Cint16(D(29))
        Label132.Text = Cint16(D(30))
        Label139.Text = Cint16(D(31))
        Label65.Text = Format(D(32) / 10, "0.0")
        Dim L32() As Label = {Label7, Label6, Label69, Label68, Label46, Label45, Label144, Label143, Label142, Label141}
        For i As Integer = 0 To 9
            L32(i).Text = Format((D(34 + 2 * i) * 65536.0 + D(33 + 2 * i)) / 10, "0.0")
        Next
        Label114.Text = GetDisplayStr(State_C, State_TW, State_E, 3 + D(53))
        Label117.Text = D(54)
        Label121.Text = D(55)
        Label21.Text = "20" & Format(D(56) And &HFF, "00") & "-" & Format(D(56) >> 8, "00") & "-" & Format(D(57) And &HFF, "00") & " " & Format(D(57) >> 8, "00") & ":" & Format(D(58) And &HFF, "00") & ":" & Format(D(58) >> 8, "00")
        ' BMS state: the highest alarm level set (WorkMain sets AlarmType from word 0).
        Label18.Text = If(公共故障报警, GetStr(UseStr.严重报警 + AlarmType - 1), GetStr(UseStr.无报警))

        Dim Ins() As PictureBox = {PictureBoxIn1, PictureBoxIn2, PictureBoxIn3, PictureBoxIn4, PictureBoxIn5, PictureBoxIn6, PictureBoxIn7}
        For i As Integer = 0 To 6
            SetInput(13, i, Ins(i))
        Next
        Dim Outs() As PictureBox = {PictureBoxOut1, PictureBoxOut2, PictureBoxOut3, PictureBoxOut4, PictureBoxOut5, PictureBoxOut6, PictureBoxOut7, PictureBoxOut8}
        Dim BtnA() As Button = {BtnA_1, BtnA_2, BtnA_3, BtnA_4, BtnA_5, BtnA_6, BtnA_7, BtnA_8}
        Dim BtnB() As Button = {BtnB_1, BtnB_2, BtnB_3, BtnB_4, BtnB_5, BtnB_6, BtnB_7, BtnB_8}
        For i As Integer = 0 To 7
            SetLedOutPut(0, 0, 14, i, Outs(i), True)
            ' Block 2400 word i is output i+1's function; 9 (remote control) shows its two buttons.
            RemoteOutput(BigConfig_2400.ConfigList(i).ModValue, BtnA(i), BtnB(i))
        Next

        Dim Lists() As ListBox = {ListBox1, ListBox2, ListBox3}
        For k As Integer = 0 To 2
            Lists(k).BeginUpdate()
            Lists(k).Items.Clear()
            For n As Integer = 1 To Mod_Event.Event_Info_C.Length - 1
                If BitState(RealTimeByteData(1 + 4 * k + n \ 16), n Mod 16) Then
                    Lists(k).Items.Add(GetDisplayStr(Mod_Event.Event_Info_C, Mod_Event.Event_Info_TW, Mod_Event.Event_Info_E, n))
                End If
            Next
            If Lists(k).Items.Count = 0 Then Lists(k).Items.Add(GetStr(UseStr.无报警))
            Lists(k).EndUpdate()
        Next
    End Sub

    ''' <summary>BMU number in the high byte, position in the low byte: &amp;H0305 gives "BMU3-5".</summary>
    Private Shared Function Num(ByVal v As UShort) As String
        Return "BMU" & (v >> 8) & "-" & (v And &HFF)
    End Function
End Class
