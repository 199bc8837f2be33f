' Turns reference values typed in by the operator into calibration coefficients and queues them
' for writing. Each Set button multiplies the entered value by the coefficient now held in
' JZCSData and divides by the matching live reading in RealTimeData. It accepts the result only
' between 700 and 1300, stores it in JZDataBuf, and sets WriteJZData to Addr_Adjust_9000 plus that
' coefficient's offset. The Set All and Default buttons instead fill a nine-slot buffer that
' covers a run of consecutive offsets. WriteJZData also acts as a busy flag, and JZCSFlag must be
' true before any buffer is built.
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Set All for the S1 group. It builds nine slots written from offset 1, so slot k lands on
    ''' offset k+1 and is computed with JZCSData(k+1). Unlike the single Set buttons, one bad
    ''' channel does not stop the write: that channel is flagged on its control and its slot becomes
    ''' &amp;HFFFF, while the other slots are still sent.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' ShowPassWordInPutAdjust is called before the busy and flag checks, so it runs even when
        ' the click then does nothing.
        ShowPassWordInPutAdjust()
        ' A nonzero WriteJZData means a write is already queued; returning here keeps this click
        ' from replacing JZDataBuf while that write is still marked.
        If WriteJZData <> 0 Then Return

        ' Nothing is computed until JZCSFlag is set, because every formula scales by a JZCSData
        ' entry.
        If JZCSFlag = False Then Exit Sub
        ' Indices 0 to 8 give nine slots, one for each offset from Addr_Adjust_9000+1 through +9.
        ReDim JZDataBuf(8)

        ' A zero live reading would cause a division by zero, so the channel is skipped with
        ' &HFFFF and no error icon is set.
        If RealTimeData(3) = 0 Then
            JZDataBuf(6) = &HFFFFUS
        Else
            ' Coefficient = entered value × current coefficient ÷ live reading. Example: entered
            ' 3300, JZCSData(7) = 1000 and reading 3250 give about 1015, which is inside the
            ' window; a reading of 2000 would give 1650 and be rejected.
            JZDataBuf(6) = (CDec(NumericUpDown1.Value) * CDec(JZCSData(7))) / CDec(RealTimeData(3))
            ' The 700–1300 window is checked on the value as stored in the buffer; passing clears
            ' any earlier error icon on this control.
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDown1, "")
            Else
                Err.SetError(NumericUpDown1, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown1, ErrorIconAlignment.MiddleLeft)
                ' A rejected channel is still sent, but as &HFFFF instead of the out-of-range
                ' quotient.
                JZDataBuf(6) = &HFFFFUS
            End If
        End If
        If RealTimeData(4) = 0 Then
            JZDataBuf(7) = &HFFFFUS
        Else
            ' Same formula as the other channels, only passed through a Decimal local before it is
            ' assigned.
            Dim tmp As Decimal = CDec(NumericUpDown2.Value * CDec(JZCSData(8))) / RealTimeData(4)
            JZDataBuf(7) = tmp
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDown2, "")
            Else
                Err.SetError(NumericUpDown2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown2, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = &HFFFFUS
            End If
        End If
        If RealTimeData(5) = 0 Then
            JZDataBuf(8) = &HFFFFUS
        Else
            JZDataBuf(8) = (CDec(NumericUpDown3.Value) * CDec(JZCSData(9))) / CDec(RealTimeData(5))

            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = &HFFFFUS
            End If
        End If
        ' Slots 3–5 map to offsets 4–6, which hold the S2 coefficients set by Button13, Button12
        ' and Button10, so this S1 batch fills them with &HFFFF instead of computing values for
        ' them.
        JZDataBuf(3) = &HFFFFUS
        JZDataBuf(4) = &HFFFFUS
        JZDataBuf(5) = &HFFFFUS

        ' Slots 0–2 pair NumericUpDown4–6 with readings 0–2 and coefficients JZCSData(1)–(3), the
        ' same channels that Button4, Button5 and Button6 set one at a time.
        If RealTimeData(0) = 0 Then
            JZDataBuf(0) = &HFFFFUS
        Else
            JZDataBuf(0) = (CDec(NumericUpDown4.Value) * CDec(JZCSData(1))) / CDec(RealTimeData(0))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown4, "")
            Else
                Err.SetError(NumericUpDown4, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFFUS
            End If
        End If
        If RealTimeData(1) = 0 Then
            JZDataBuf(1) = &HFFFFUS
        Else
            JZDataBuf(1) = (CDec(NumericUpDown5.Value) * CDec(JZCSData(2))) / CDec(RealTimeData(1))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown5, "")
            Else
                Err.SetError(NumericUpDown5, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFFUS
            End If
        End If

        If RealTimeData(2) = 0 Then
            JZDataBuf(2) = &HFFFFUS
        Else
            JZDataBuf(2) = (CDec(NumericUpDown6.Value) * CDec(JZCSData(3))) / CDec(RealTimeData(2))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown6, "")
            Else
                Err.SetError(NumericUpDown6, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFFUS
            End If
        End If

        ' Offset 1 plus Addr_Adjust_9000 marks the whole nine-slot buffer for writing; it is set
        ' even if every slot ended up as &HFFFF.
        WriteJZData = 0 + Addr_Adjust_9000 + 1
    End Sub
    ''' <summary>
    ''' Single Set for the first S1 channel: a one-slot buffer for offset 1, using JZCSData(1) and
    ''' reading 0.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        ' A zero reading would make the division below fail, so the click is ignored.
        If RealTimeData(0) = 0 Or JZCSFlag = False Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown4.Value) * CDec(JZCSData(1))) / CDec(RealTimeData(0))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ' The offset queued equals the JZCSData index used in the formula, and this holds for
            ' each single Set button in this form.
            WriteJZData = 1 + Addr_Adjust_9000
            Err.SetError(NumericUpDown4, "")
        Else
            ' A rejected value only raises a message box: nothing is queued and WriteJZData stays
            ' zero, so the operator can correct the entry and click again.
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Second S1 channel: reading 1, with coefficient index and offset both 2.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(1) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown5.Value * JZCSData(2))) / CDec(RealTimeData(1))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 2 + Addr_Adjust_9000
            Err.SetError(NumericUpDown5, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Third S1 channel: reading 2, with coefficient index and offset both 3.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(2) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown6.Value * JZCSData(3))) / CDec(RealTimeData(2))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 3 + Addr_Adjust_9000
            Err.SetError(NumericUpDown6, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub


    ''' <summary>
    ''' S2 channel at offset 10, against reading 23; this channel, Button15 and Button14 correspond
    ''' to slots 6–8 of the S2 Set All.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(23) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown7.Value * JZCSData(10))) / CDec(RealTimeData(23))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 10 + Addr_Adjust_9000
            Err.SetError(NumericUpDown7, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' S2 channel at offset 11, against reading 24.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(24) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown12.Value) * CDec(JZCSData(11))) / CDec(RealTimeData(24))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 11 + Addr_Adjust_9000
            Err.SetError(NumericUpDown12, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' S2 channel at offset 12, against reading 25.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(25) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown11.Value) * CDec(JZCSData(12))) / CDec(RealTimeData(25))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 12 + Addr_Adjust_9000
            Err.SetError(NumericUpDown11, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' First of the S2 channels that fill slots 0–2 of the S2 batch: offset 4, reading 20.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(20) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown10.Value * JZCSData(4))) / CDec(RealTimeData(20))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 4 + Addr_Adjust_9000
            Err.SetError(NumericUpDown10, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If

    End Sub
    ''' <summary>
    ''' S2 channel at offset 5, against reading 21.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(21) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown9.Value) * CDec(JZCSData(5))) / CDec(RealTimeData(21))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 5 + Addr_Adjust_9000
            Err.SetError(NumericUpDown9, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' S2 channel at offset 6, against reading 22.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(22) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (CDec(NumericUpDown8.Value * JZCSData(6))) / CDec(RealTimeData(22))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 6 + Addr_Adjust_9000
            Err.SetError(NumericUpDown8, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))

        End If

    End Sub

    ''' <summary>
    ''' Set All for S2. It uses the same slot layout as Button11 but is written from offset 4, so
    ''' slots 0–2 go to offsets 4–6 and slots 6–8 go to offsets 10–12. Each slot uses the JZCSData
    ''' entry that matches its offset.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)

        ' As in the S1 batch, a zero reading skips the channel with &HFFFF and sets no error icon.
        If RealTimeData(23) = 0 Then
            JZDataBuf(6) = &HFFFFUS
        Else
            ' Slots 6–8 here use readings 23–25 and coefficients 10–12, the same channels as
            ' Button16, Button15 and Button14.
            JZDataBuf(6) = (CDec(NumericUpDown7.Value) * CDec(JZCSData(10))) / CDec(RealTimeData(23))
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDown7, "")
            Else
                Err.SetError(NumericUpDown7, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = &HFFFFUS
            End If
        End If
        If RealTimeData(24) = 0 Then
            JZDataBuf(7) = &HFFFFUS
        Else
            JZDataBuf(7) = (CDec(NumericUpDown12.Value) * CDec(JZCSData(11))) / CDec(RealTimeData(24))
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDown12, "")
            Else
                Err.SetError(NumericUpDown12, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = &HFFFFUS
            End If
        End If
        If RealTimeData(25) = 0 Then
            JZDataBuf(8) = &HFFFFUS
        Else
            JZDataBuf(8) = (CDec(NumericUpDown11.Value) * CDec(JZCSData(12))) / CDec(RealTimeData(25))

            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDown11, "")
            Else
                Err.SetError(NumericUpDown11, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = &HFFFFUS
            End If
        End If
        ' Slots 3–5 land on offsets 7–9, the S1 channels of NumericUpDown1–3, so they are sent as
        ' &HFFFF here.
        JZDataBuf(3) = &HFFFFUS
        JZDataBuf(4) = &HFFFFUS
        JZDataBuf(5) = &HFFFFUS

        If RealTimeData(20) = 0 Then
            JZDataBuf(0) = &HFFFFUS
        Else
            JZDataBuf(0) = (CDec(NumericUpDown10.Value) * CDec(JZCSData(4))) / CDec(RealTimeData(20))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown10, "")
            Else
                Err.SetError(NumericUpDown10, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFFUS

            End If
        End If
        If RealTimeData(21) = 0 Then
            JZDataBuf(1) = &HFFFFUS
        Else
            JZDataBuf(1) = (CDec(NumericUpDown9.Value) * CDec(JZCSData(5))) / CDec(RealTimeData(21))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown9, "")
            Else
                Err.SetError(NumericUpDown9, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown9, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFFUS
            End If
        End If

        If RealTimeData(22) = 0 Then
            JZDataBuf(2) = &HFFFFUS
        Else
            JZDataBuf(2) = (CDec(NumericUpDown8.Value) * CDec(JZCSData(6))) / CDec(RealTimeData(22))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown8, "")
            Else
                Err.SetError(NumericUpDown8, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown8, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFFUS
            End If
        End If

        ' Offset 4 instead of 1 shifts the same nine-slot layout onto the S2 range.
        WriteJZData = 4 + Addr_Adjust_9000

    End Sub
    ''' <summary>
    ''' Sets the captions for simplified Chinese or traditional Chinese; any other Language value
    ''' falls through to the English captions. Only text changes; sizes and positions are untouched.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "数据校准"
            GroupBox2.Text = "S1"

            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button11.Text = "一键设置"
            Button8.Text = "恢复默认"

            GroupBox3.Text = "S2"

            Button16.Text = "设置"
            Button15.Text = "设置"
            Button14.Text = "设置"
            Button13.Text = "设置"
            Button12.Text = "设置"
            Button10.Text = "设置"
            Button7.Text = "一键设置"
            Button9.Text = "恢复默认"

            GroupBox4.Text = "电流"

            Button24.Text = "设置"
            Button23.Text = "设置"
            Button22.Text = "设置"
            Button21.Text = "设置"
            Button18.Text = "恢复默认"
            Button17.Text = "一键设置"


            GroupBox5.Text = "电池电压"

            Label38.Text = "电压"

            Button30.Text = "设置"
            Button20.Text = "恢复默认"
            Button19.Text = "一键设置"

            GroupBox7.Text = "硬件版本信息"

            Label49.Text = "硬件版本"
            LblC_11.Text = "发布日期"
            Button25.Text = "设置"
            Button26.Text = "设置"
            Button50.Text = "恢复默认校准值"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "數據校準"
            GroupBox2.Text = "S1"

            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"
            Button5.Text = "設置"
            Button6.Text = "設置"
            Button11.Text = "一鍵設置"
            Button8.Text = "恢復默認"

            GroupBox3.Text = "S2"

            Button16.Text = "設置"
            Button15.Text = "設置"
            Button14.Text = "設置"
            Button13.Text = "設置"
            Button12.Text = "設置"
            Button10.Text = "設置"
            Button7.Text = "一鍵設置"
            Button9.Text = "恢復默認"

            GroupBox4.Text = "電流"

            Button24.Text = "設置"
            Button23.Text = "設置"
            Button22.Text = "設置"
            Button21.Text = "設置"
            Button18.Text = "恢復默認"
            Button17.Text = "一鍵設置"


            GroupBox5.Text = "電池電壓"

            Label38.Text = "電壓"

            Button30.Text = "設置"
            Button20.Text = "恢復默認"
            Button19.Text = "一鍵設置"

            GroupBox7.Text = "硬件版本信息"

            Label49.Text = "硬件版本"
            LblC_11.Text = "發布日期"
            Button25.Text = "設置"
            Button26.Text = "設置"
            Button50.Text = "恢復默認校準值"

        Else
            GroupBox1.Text = "Data Adjust"
            GroupBox2.Text = "S1"

            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button11.Text = "Set All"
            Button8.Text = "Default"

            GroupBox3.Text = "S2"

            Button16.Text = "Set"
            Button15.Text = "Set"
            Button14.Text = "Set"
            Button13.Text = "Set"
            Button12.Text = "Set"
            Button10.Text = "Set"
            Button7.Text = "Set All"
            Button9.Text = "Default"

            GroupBox4.Text = "Current"

            Button24.Text = "Set"
            Button23.Text = "Set"
            Button22.Text = "Set"
            Button21.Text = "Set"
            Button18.Text = "Default"
            Button17.Text = "Set All"


            GroupBox5.Text = "Battery Voltage"

            Label38.Text = "Volt."

            Button30.Text = "Set"
            Button20.Text = "Default"
            Button19.Text = "Set All"

            GroupBox7.Text = "Hardware Information"
            Label49.Text = "Version"
            LblC_11.Text = "Issue Date"
            Button25.Text = "Set"
            Button26.Text = "Set"
            Button50.Text = "Restore default calibration"


        End If
    End Sub
    ''' <summary>
    ''' Default for S2. It writes 1000 into the six S2 slots, using the same offset-4 layout as
    ''' Button7, and leaves slots 3–5 (offsets 7–9, the S1 channels) at &amp;HFFFF. The value 1000
    ''' sits at the centre of the 700–1300 window. No live reading is used, so there is no zero
    ''' check.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)

        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = &HFFFFUS
        JZDataBuf(4) = &HFFFFUS
        JZDataBuf(5) = &HFFFFUS
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        WriteJZData = 4 + Addr_Adjust_9000

        ' Clears every error icon on the form, including icons on S1 controls that this reset does
        ' not write.
        Err.Clear()


    End Sub

    ''' <summary>
    ''' Current channel at offset 13, against reading 40. The entered value is multiplied by 10
    ''' before the ratio is taken. Example: entering 5.0 with JZCSData(13) = 1000 and a reading of
    ''' 50 gives 50 × 1000 ÷ 50 = 1000.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(40) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (CDec(NumericUpDown13.Value * 10) * CDec(JZCSData(13))) / CDec(RealTimeData(40))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 13 + Addr_Adjust_9000
            Err.SetError(NumericUpDown13, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same as Button24 for offset 14 and reading 41, including the ×10 scaling of the entered
    ''' value.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ShowPassWordInPutAdjust()
        If WriteJZData <> 0 Then Return

        If RealTimeData(41) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)

        JZDataBuf(0) = (CDec(NumericUpDown18.Value * 10) * CDec(JZCSData(14))) / CDec(RealTimeData(41))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            WriteJZData = 14 + Addr_Adjust_9000
            Err.SetError(NumericUpDown18, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Info(info_Text.提示))
        End If
    End Sub

End Class
