Imports NorleNix
Imports NorleNix.SharedFun

Partial Public Class Frm_BcuData

    ''' <summary>
    ''' components is released only when disposing is True, and the base Dispose runs either way.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Shows RealTimeData_BCU, the selected HBCU's data relayed by the unit: 0 status, 1 charge
    ''' state, 2 SOC, 3 voltage, 4 current (signed), 5 SOH (x0.1), 6 cycles, 7 charge-side voltage,
    ''' 8 closing allowed, 9-14 cell voltages, (15-48 balancing), 49-58 cell count and temperatures,
    ''' 59-61 limits, 62-63 insulation, 64 ambient temperature, 65-80 energy and capacity (32-bit),
    ''' 81 inputs, 82 outputs (bits), 83-85 SD card, 92-94 alarm words,
    ''' 95-101 output functions (9 = remote control), 102-107 module time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Indices are read without bounds checks. The highest direct read is d(101) in the output
        ' loop, so the array needs at least 102 words.
        Dim d() As UShort = RealTimeData_BCU
        Label18.Text = GetLanString(d(0), Status_C, Status_TW, Status_E)
        Label49.Text = GetLanString(d(1), ChgState_C, ChgState_TW, ChgState_E)
        Label13.Text = Format(d(2) / 10, "0.0") & "%"
        Label91.Text = Format(d(3) / 10, "0.0")
        ' Cint16 is applied because the current word is signed. The raw UShort 65526 would
        ' otherwise format as 6552.6.
        Label32.Text = Format(Cint16(d(4)) / 10, "0.0")
        Label22.Text = Format(d(5) / 10, "0.0")
        Label34.Text = d(6)
        Label107.Text = Format(d(7) / 10, "0.0")
        ' IIf returns Object and evaluates both arms. Only a raw 1 shows the tick, so 0, 2 or any
        ' other value shows the cross.
        Label123.Text = IIf(d(8) = 1, "√", "×")
        Label35.Text = d(9) : Label39.Text = SnStr(d(10))
        Label92.Text = d(11) : Label40.Text = SnStr(d(12))
        Label93.Text = d(13)
        Label94.Text = d(14)
        Label104.Text = d(49)
        Label95.Text = Cint16(d(50)) : Label41.Text = SnStr(d(51))
        Label96.Text = Cint16(d(52)) : Label42.Text = SnStr(d(53))
        Label97.Text = Cint16(d(54))
        Label98.Text = d(55)
        Label105.Text = d(56)
        Label115.Text = Cint16(d(57)) : Label111.Text = SnStr(d(58))
        Label99.Text = Format(d(59) / 10, "0.0")
        Label100.Text = Format(d(60) / 10, "0.0")
        Label101.Text = Format(d(61) / 10, "0.0")
        Label102.Text = d(62)
        Label103.Text = d(63)
        Label56.Text = Cint16(d(64))
        ' vals(i) takes words 65+2i and 66+2i: i = 0 reads d(65)-d(66) and i = 7 reads
        ' d(79)-d(80). The label order here therefore fixes which pair each label shows.
        Dim vals() As Label = {Label71, Label70, Label69, Label68, Label48, Label47, Label46, Label45}
        For i As Integer = 0 To 7
            vals(i).Text = U32Str(d(65 + 2 * i), d(66 + 2 * i))
        Next
        Dim ins() As PictureBox = {PictureBoxIn1, PictureBoxIn2, PictureBoxIn3, PictureBoxIn4}
        For i As Integer = 0 To 3
            ShowOn(ins(i), (d(81) >> i And 1) = 1)
        Next
        Dim outs() As PictureBox = {PictureBoxOut1, PictureBoxOut2, PictureBoxOut3, PictureBoxOut4, PictureBoxOut5, PictureBoxOut6, PictureBoxOut7}
        Dim btnA() As Button = {BtnA_1, BtnA_2, BtnA_3, BtnA_4, BtnA_5, BtnA_6, BtnA_7}
        Dim btnB() As Button = {BtnB_1, BtnB_2, BtnB_3, BtnB_4, BtnB_5, BtnB_6, BtnB_7}
        ' outs, btnA and btnB must each keep seven entries. Unlike the unit form, the output
        ' function here comes straight from d(95+i), which reaches d(101) on the last pass.
        For i As Integer = 0 To 6
            ShowOn(outs(i), (d(82) >> i And 1) = 1)
            RemoteOutput(d(95 + i), btnA(i), btnB(i))
        Next
        Label114.Text = d(83)
        Label117.Text = d(84)
        Label121.Text = d(85)
        Label21.Text = TimeStr(d, 102)
        ' The alarm words d(92)-d(94) map to levels 1-3 in order, and each level has its own
        ' ListBox and labels.
        ShowAlarm(d(92), ListBox1, Label57, Labellv1FaultAlarm, GetStr(UseStr.无报警))
        ShowAlarm(d(93), ListBox2, Label10, Labellv2FaultAlarm, GetStr(UseStr.无报警))
        ShowAlarm(d(94), ListBox3, Label1, Labellv3FaultAlarm, GetStr(UseStr.无报警))
    End Sub
End Class
