Imports NorleNix.SharedFun

Partial Public Class Frm_BAUData

    ''' <summary>
    ''' A finalizer call passes disposing False, so components is released only on a disposing call.
    ''' MyBase.Dispose runs in both cases, so the form's own resources are always released.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Shows RealTimeData_BAU, read by the polling cycle: 0 system status, 1 charge state, 2 SOC,
    ''' 3 voltage, 4 current (signed), 5 SOH (all x0.1), 6 rated capacity, 7-13 cell voltages with
    ''' positions and cluster differences, 14-19 temperatures (signed), 20-23 limits, 24-28 clusters,
    ''' 29-32 energy (32-bit), 33-35 insulation, 36 balancing, 37 inputs, 38 outputs (bits), 39-41 SD
    ''' card, 42-47 module time, 48-50 alarm words of levels 1-3, 68 HBCU count.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Every index is read without a bounds check, so the array must hold at least 69 words (up
        ' to d(68)) or the tick throws IndexOutOfRangeException.
        Dim d() As UShort = RealTimeData_BAU
        Label18.Text = GetLanString(d(0), Status_C, Status_TW, Status_E)
        Label49.Text = GetLanString(d(1), ChgState_C, ChgState_TW, ChgState_E)
        ' Dividing a UShort by 10 with / gives a Double, so a raw 987 shows as "98.7%" and a raw 5
        ' as "0.5%".
        Label13.Text = Format(d(2) / 10, "0.0") & "%"
        Label91.Text = Format(d(3) / 10, "0.0")
        ' The current word goes through Cint16 because it is signed. Formatted straight from the
        ' UShort, a raw 65526 would read 6552.6.
        Label32.Text = Format(Cint16(d(4)) / 10, "0.0")
        Label22.Text = Format(d(5) / 10, "0.0")
        Label3.Text = d(6)
        Label35.Text = d(7) : Label39.Text = SnStr(d(8))
        Label92.Text = d(9) : Label40.Text = SnStr(d(10))
        Label93.Text = d(11)
        Label94.Text = Format(d(12) / 10, "0.0")
        Label48.Text = Format(d(13) / 10, "0.0")
        Label95.Text = Cint16(d(14)) : Label41.Text = SnStr(d(15))
        Label96.Text = Cint16(d(16)) : Label42.Text = SnStr(d(17))
        Label56.Text = Cint16(d(18))
        Label64.Text = Cint16(d(19))
        Label99.Text = Format(d(20) / 10, "0.0")
        Label100.Text = Format(d(21) / 10, "0.0")
        Label101.Text = Format(d(22) / 10, "0.0")
        Label109.Text = Format(d(23) / 10, "0.0")
        Label6.Text = d(24)
        Label65.Text = d(25)
        Label121.Text = d(26)
        Label123.Text = d(27)
        Label63.Text = Format(d(28) / 10, "0.0")
        ' Each 32-bit energy value spans two consecutive words, d(29)-d(30) and d(31)-d(32), which
        ' are passed to U32Str in that order.
        Label69.Text = U32Str(d(29), d(30))
        Label68.Text = U32Str(d(31), d(32))
        Label102.Text = d(33)
        Label103.Text = d(34)
        Label47.Text = d(35)
        Label55.Text = d(36)
        Label111.Text = d(39)
        Label97.Text = d(40)
        Label27.Text = d(41)
        Label21.Text = TimeStr(d, 42)
        Label119.Text = d(68)
        Dim ins() As PictureBox = {PictureBoxIn1, PictureBoxIn2, PictureBoxIn3, PictureBoxIn4, PictureBox6, PictureBox5, PictureBox4, PictureBox7, PictureBox10, PictureBox9, PictureBox8, PictureBox11}
        For i As Integer = 0 To 11
            ' Inside the parentheses >> binds tighter than And, so this tests bit i alone: d(37) =
            ' 5 (binary 101) lights ins(0) and ins(2). The array order is the bit order, and bits
            ' 12-15 are not shown.
            ShowOn(ins(i), (d(37) >> i And 1) = 1)
        Next
        Dim outs() As PictureBox = {PictureBoxOut1, PictureBoxOut2, PictureBoxOut3, PictureBoxOut4, PictureBoxOut5, PictureBoxOut6, PictureBoxOut7, PictureBox13, PictureBox14, PictureBox12}
        Dim btnA() As Button = {BtnA_1, BtnA_2, BtnA_3, BtnA_4, BtnA_5, BtnA_6, BtnA_7, BtnA_8, BtnA_9, BtnA_10}
        Dim btnB() As Button = {BtnB_1, BtnB_2, BtnB_3, BtnB_4, BtnB_5, BtnB_6, BtnB_7, BtnB_8, BtnB_9, BtnB_10}
        ' outs, btnA and btnB must each keep ten entries to match this loop. The last pass, i = 9,
        ' reads ConfigList(19), so block 2300 needs at least 20 entries.
        For i As Integer = 0 To 9
            ShowOn(outs(i), (d(38) >> i And 1) = 1)
            ' Block 2300 holds two words per output; the second is its function (11 = remote control).
            RemoteOutput(BigConfig_2300.ConfigList(2 * i + 1).ModValue, btnA(i), btnB(i))
        Next
        ' Alarm levels 1-3 each get their own ListBox and two labels, and all three calls receive
        ' the same GetStr(UseStr.无报警) text.
        ShowAlarm(d(48), ListBox1, Label57, Labellv1FaultAlarm, GetStr(UseStr.无报警))
        ShowAlarm(d(49), ListBox2, Label10, Labellv2FaultAlarm, GetStr(UseStr.无报警))
        ShowAlarm(d(50), ListBox3, Label1, Labellv3FaultAlarm, GetStr(UseStr.无报警))
    End Sub
End Class
