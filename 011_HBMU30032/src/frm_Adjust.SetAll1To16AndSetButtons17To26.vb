' Computes and checks one correction factor for each of sixteen temperature channels, and wires
' buttons 17 to 26 to a shared per-channel routine. The write handler walks channels 0 to 15 in
' order. For each one it rebuilds a 32-bit reading from two BmuNTCData entries, scales JZCSData by
' the ratio of the operator's spin-box value to that reading, and stores the rounded factor in
' JZDataBuf. A bad reading, a false JZCSFlag or a factor outside 700..1300 shows a message and
' stops the handler. Only when all sixteen pass is WriteJZData set nonzero, and that value also
' makes later clicks do nothing. Buttons 17 to 26 each pass their own spin box and a zero-based
' index to Adjust_Temp.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stops at the first channel that fails. Because JZDataBuf is filled strictly in channel
    ''' order, every slot after the failing channel is still zero when the handler exits.
    ''' </summary>
    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click '写入电池温度校准数据
        ' The only place this handler sets WriteJZData is the last line, where it becomes 9000.
        ' While it is nonzero, every click returns here without recomputing anything.
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ' i holds the combined reading and is reused by all sixteen blocks.
        Dim i As UInt32
        Dim a_Temp As Integer
        ' The odd index is the high 16 bits and the even index the low 16 bits. Example:
        ' BmuNTCData(1)=1 and BmuNTCData(0)=500 give 65536+500=66036. Channel k always uses
        ' entries 2k+1 and 2k.
        i = BmuNTCData(1) * 65536.0# + BmuNTCData(0)
        ' Rejects a reading of 0, a reading with all 32 bits set, or a false JZCSFlag. Rejecting 0
        ' also keeps the divisor below from being zero. Or evaluates all three operands, but none
        ' of them has side effects.
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            ' A bad reading, an unset flag and an out-of-range factor all show this same message
            ' text.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            ' ReDim runs only in the first block. It gives 16 zeroed slots (indices 0 to 15) that
            ' the later blocks fill, so values from an earlier click never carry over.
            ReDim JZDataBuf(15)
            Try
                ' Factor = JZCSData(0) × spin-box value ÷ reading. The / operator gives a floating
                ' quotient, which is rounded when stored in the Integer. Example:
                ' JZCSData(0)=1000, numUpDown1=30 and a reading of 30 give 1000, while a reading
                ' of 20 gives 1500.
                a_Temp = JZCSData(0) * Cint32(numUpDown1.Value) / Cint32(i)
                ' If this conversion or the line above throws, the empty Catch swallows it and the
                ' slot keeps the zero that ReDim gave it.
                JZDataBuf(0) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            ' A slot left at zero by a swallowed exception fails this window, so an exception
            ' still blocks the write. In the example above, 1000 passes and 1500 is rejected.
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(numUpDown1, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                ' Exiting here leaves the factors already computed in JZDataBuf. WriteJZData stays
                ' zero, so nothing is marked for writing.
                Exit Sub
            End If
        End If
        ' Channels 1 to 15 repeat the same steps with entries 2k+1 and 2k, JZCSData(k), the spin
        ' box numbered k+1 and JZDataBuf(k). A change to the formula, the rejected readings or the
        ' 700..1300 window must be made in all sixteen blocks to keep the channels consistent.
        i = BmuNTCData(3) * 65536.0# + BmuNTCData(2)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(1) * Cint32(numUpDown2.Value) / Cint32(i)
                JZDataBuf(1) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(numUpDown2, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(5) * 65536.0# + BmuNTCData(4)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(2) * Cint32(numUpDown3.Value) / Cint32(i)
                JZDataBuf(2) = Cuint16(a_Temp)
            Catch ex As Exception
                ' Only this block assigns a value on an exception. 666 lies below 700, so the
                ' result is the same rejection that the zero left by the other blocks produces.
                JZDataBuf(2) = 666
            End Try
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(numUpDown3, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(7) * 65536.0# + BmuNTCData(6)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(3) * Cint32(numUpDown4.Value) / Cint32(i)
                JZDataBuf(3) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(3) >= 700 And JZDataBuf(3) <= 1300 Then
                Err.SetError(numUpDown4, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(9) * 65536.0# + BmuNTCData(8)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(4) * Cint32(numUpDown5.Value) / Cint32(i)
                JZDataBuf(4) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(4) >= 700 And JZDataBuf(4) <= 1300 Then
                Err.SetError(numUpDown5, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(11) * 65536.0# + BmuNTCData(10)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(5) * Cint32(numUpDown6.Value) / Cint32(i)
                JZDataBuf(5) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(5) >= 700 And JZDataBuf(5) <= 1300 Then
                Err.SetError(numUpDown6, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(13) * 65536.0# + BmuNTCData(12)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(6) * Cint32(numUpDown7.Value) / Cint32(i)
                JZDataBuf(6) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(numUpDown7, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        ' Channel 7 reads entries 15 and 14 and checks numUpDown8, keeping the offset of one
        ' between the spin-box number and the buffer index.
        i = BmuNTCData(15) * 65536.0# + BmuNTCData(14)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(7) * Cint32(numUpDown8.Value) / Cint32(i)
                JZDataBuf(7) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(numUpDown8, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(17) * 65536.0# + BmuNTCData(16)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(8) * Cint32(numUpDown9.Value) / Cint32(i)
                JZDataBuf(8) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(numUpDown9, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(19) * 65536.0# + BmuNTCData(18)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(9) * Cint32(numUpDown10.Value) / Cint32(i)
                JZDataBuf(9) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(9) >= 700 And JZDataBuf(9) <= 1300 Then
                Err.SetError(numUpDown10, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(21) * 65536.0# + BmuNTCData(20)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(10) * Cint32(numUpDown11.Value) / Cint32(i)
                JZDataBuf(10) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(10) >= 700 And JZDataBuf(10) <= 1300 Then
                Err.SetError(numUpDown11, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(23) * 65536.0# + BmuNTCData(22)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(11) * Cint32(numUpDown12.Value) / Cint32(i)
                JZDataBuf(11) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(11) >= 700 And JZDataBuf(11) <= 1300 Then
                Err.SetError(numUpDown12, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(25) * 65536.0# + BmuNTCData(24)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(12) * Cint32(numUpDown13.Value) / Cint32(i)
                JZDataBuf(12) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(12) >= 700 And JZDataBuf(12) <= 1300 Then
                Err.SetError(numUpDown13, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(27) * 65536.0# + BmuNTCData(26)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(13) * Cint32(numUpDown14.Value) / Cint32(i)
                JZDataBuf(13) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(13) >= 700 And JZDataBuf(13) <= 1300 Then
                Err.SetError(numUpDown14, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        i = BmuNTCData(29) * 65536.0# + BmuNTCData(28)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(14) * Cint32(numUpDown15.Value) / Cint32(i)
                JZDataBuf(14) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            If JZDataBuf(14) >= 700 And JZDataBuf(14) <= 1300 Then
                Err.SetError(numUpDown15, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        ' Last channel: its high half is entry 31, the highest BmuNTCData index read here.
        i = BmuNTCData(31) * 65536.0# + BmuNTCData(30)
        If i = 0 Or i = 4294967295 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        Else
            Try
                a_Temp = JZCSData(15) * Cint32(numUpDown16.Value) / Cint32(i)
                JZDataBuf(15) = Cuint16(a_Temp)
            Catch ex As Exception
            End Try
            ' If this last check passes, every one of JZDataBuf(0) to JZDataBuf(15) holds a factor
            ' within 700..1300.
            If JZDataBuf(15) >= 700 And JZDataBuf(15) <= 1300 Then
                Err.SetError(numUpDown16, "")
            Else
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End If
        ' Reached only after all sixteen factors pass. This is the only line here that makes
        ' WriteJZData nonzero, and the check at the top then turns away further clicks for as long
        ' as it stays nonzero.
        ComCmd.WriteJZData = 9000
    End Sub

    ''' <summary>
    ''' Each of buttons 17 to 26 passes its matching spin box and an index one less than its number.
    ''' This continues the zero-based channel numbering that the bulk write above uses for channels
    ''' 0 to 15.
    ''' </summary>
    Private Sub btn17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn17.Click
        ' Spin box 17 goes with index 16, following the same offset of one seen between
        ' numUpDown16 and JZDataBuf(15).
        Adjust_Temp(numUpDown17, 16)
    End Sub

    Private Sub btn18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn18.Click
        Adjust_Temp(numUpDown18, 17)
    End Sub

    Private Sub btn19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn19.Click
        Adjust_Temp(numUpDown19, 18)
    End Sub

    Private Sub btn20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20.Click
        Adjust_Temp(numUpDown20, 19)
    End Sub

    Private Sub btn21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn21.Click
        Adjust_Temp(numUpDown21, 20)
    End Sub

    Private Sub btn22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn22.Click
        Adjust_Temp(numUpDown22, 21)
    End Sub

    Private Sub btn23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn23.Click
        Adjust_Temp(numUpDown23, 22)
    End Sub

    Private Sub btn24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn24.Click
        Adjust_Temp(numUpDown24, 23)
    End Sub

    Private Sub btn25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn25.Click
        Adjust_Temp(numUpDown25, 24)
    End Sub

    Private Sub btn26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn26.Click
        ' Button 26 passes index 25, the highest index any button in this set sends to
        ' Adjust_Temp.
        Adjust_Temp(numUpDown26, 25)
    End Sub

End Class
