' Computes and checks sixteen scaled values from device readings and, if all of them pass, fills
' JZDataBuf and sets ComCmd.WriteJZData to 9000; it also routes buttons 17 to 32 to Adjust_Temp.
' The write handler acts only while WriteJZData is 0. It walks channels 1 to 16 in order. Each
' channel joins two BmuNTCData words into a 32-bit reading, scales JZCSData by the entered
' NumericUpDown value over that reading, and keeps the result only if it lies between 700 and
' 1300. The first bad reading or out-of-band result shows a message and ends the handler with
' WriteJZData still 0. The sixteen button handlers share one pattern: each passes its own
' NumericUpDown and a zero-based index to Adjust_Temp.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    'JZData写入
    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        ' Nothing in the handler runs unless ComCmd.WriteJZData is 0. After a successful pass sets
        ' it to 9000, further clicks do nothing until other code sets it back to 0. Every
        ' rejection path exits before that assignment, so a partly checked set is never flagged.
        If ComCmd.WriteJZData = 0 Then
            ' For channel i (0 to 15), temp1 takes its high word from BmuNTCData(2i+1) and its low
            ' word from BmuNTCData(2i). The 65536.0 literal makes the arithmetic Double, so it
            ' cannot overflow Integer before landing in the UInt32. For example, words 1 and 2
            ' give 65538. temp2 holds the rounded quotient before it is narrowed into JZDataBuf.
            Dim temp1 As UInt32, temp2 As Integer
            '电压1
            temp1 = (BmuNTCData(1) * 65536.0) + BmuNTCData(0)
            ' A zero reading would make the divisor below zero, and an all-ones reading (both
            ' words 0xFFFF) is refused as well. A false JZCSFlag refuses the write whatever the
            ' reading is.
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                ' ReDim without Preserve recreates JZDataBuf with slots 0 to 15 reset to zero
                ' before any channel is stored. A slot whose Try block fails therefore still holds
                ' 0, and the 700 to 1300 check rejects it. This ReDim sits only in channel 1's
                ' branch, but every later channel is reached only through that branch.
                ReDim JZDataBuf(15)
                Try
                    ' The '/' operator yields a Double, and assigning it to the Integer temp2
                    ' rounds to the nearest whole number, with halves going to the even neighbour.
                    ' Example: if JZCSData(0) is 1000 and the converted target and reading are
                    ' 3300 and 3000, the quotient is 1100. A reading of 2000 would give 1650.
                    ' Convert.ToUInt32 throws on a negative NumericUpDown value, and any exception
                    ' here skips the store.
                    temp2 = (JZCSData(0) * Cint32(Convert.ToUInt32(Me.numUpDown1.Value)) / Cint32(temp1))
                    ' CShort throws when temp2 lies outside -32768 to 32767, so only values that
                    ' fit a signed 16-bit number reach Cuint16 and the buffer.
                    JZDataBuf(0) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                ' The band is inclusive at both ends. In the example above, 1100 passes and 1650
                ' stops the whole write.
                If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                    ' A passing channel clears the error text on its own NumericUpDown by giving
                    ' Err.SetError an empty message.
                    Err.SetError(numUpDown1, "")
                Else
                    ' Rejecting one channel abandons all later ones. Values already stored for
                    ' earlier channels stay in JZDataBuf, but WriteJZData is not set, so a new
                    ' click recomputes everything from channel 1.
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压2
            temp1 = (BmuNTCData(3) * 65536.0) + BmuNTCData(2)
            ' Channels 2 to 16 repeat the same steps with index i: words 2i and 2i+1 of
            ' BmuNTCData, JZCSData(i), numUpDown(i+1) and JZDataBuf(i). Editing one channel's
            ' formula or band means editing all sixteen copies alike.
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    ' Here the divisor is the reading joined from BmuNTCData(3) and BmuNTCData(2).
                    ' As in channel 1, a failed conversion leaves this slot at the zero set by
                    ' ReDim.
                    temp2 = (JZCSData(1) * Cint32(Convert.ToUInt32(Me.numUpDown2.Value)) / Cint32(temp1))
                    JZDataBuf(1) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                    Err.SetError(numUpDown2, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压3
            temp1 = (BmuNTCData(5) * 65536.0) + BmuNTCData(4)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(2) * Cint32(Convert.ToUInt32(Me.numUpDown3.Value)) / Cint32(temp1))
                    JZDataBuf(2) = Cuint16(CShort(temp2))
                Catch ex As Exception
                    ' This channel writes 666 on failure. 666 is below 700, so the check that
                    ' follows rejects it, just as it rejects the zero left by a failure elsewhere.
                    JZDataBuf(2) = 666
                End Try
                If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                    Err.SetError(numUpDown3, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压4
            temp1 = (BmuNTCData(7) * 65536.0) + BmuNTCData(6)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    ' Worked case for channel 4: with JZCSData(3) at 1000 and equal converted
                    ' target and reading of 3300, the quotient is exactly 1000, inside the band.
                    temp2 = (JZCSData(3) * Cint32(Convert.ToUInt32(Me.numUpDown4.Value)) / Cint32(temp1))
                    JZDataBuf(3) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(3) >= 700 And JZDataBuf(3) <= 1300 Then
                    Err.SetError(numUpDown4, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压5
            temp1 = (BmuNTCData(9) * 65536.0) + BmuNTCData(8)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(4) * Cint32(Convert.ToUInt32(Me.numUpDown5.Value)) / Cint32(temp1))
                    JZDataBuf(4) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(4) >= 700 And JZDataBuf(4) <= 1300 Then
                    Err.SetError(numUpDown5, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压6
            temp1 = (BmuNTCData(11) * 65536.0) + BmuNTCData(10)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(5) * Cint32(Convert.ToUInt32(Me.numUpDown6.Value)) / Cint32(temp1))
                    JZDataBuf(5) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(5) >= 700 And JZDataBuf(5) <= 1300 Then
                    Err.SetError(numUpDown6, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压7
            temp1 = (BmuNTCData(13) * 65536.0) + BmuNTCData(12)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(6) * Cint32(Convert.ToUInt32(Me.numUpDown7.Value)) / Cint32(temp1))
                    JZDataBuf(6) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                    Err.SetError(numUpDown7, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压8
            temp1 = (BmuNTCData(15) * 65536.0) + BmuNTCData(14)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(7) * Cint32(Convert.ToUInt32(Me.numUpDown8.Value)) / Cint32(temp1))
                    JZDataBuf(7) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                ' Rounding happens before the band check. A quotient of 1300.4 becomes 1300 and
                ' 1300.5 rounds to even 1300, so both pass. Likewise 699.5 rounds to 700 and
                ' passes, while 1300.6 becomes 1301 and is rejected.
                If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                    Err.SetError(numUpDown8, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压9
            temp1 = (BmuNTCData(17) * 65536.0) + BmuNTCData(16)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(8) * Cint32(Convert.ToUInt32(Me.numUpDown9.Value)) / Cint32(temp1))
                    JZDataBuf(8) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                    Err.SetError(numUpDown9, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压10
            temp1 = (BmuNTCData(19) * 65536.0) + BmuNTCData(18)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(9) * Cint32(Convert.ToUInt32(Me.numUpDown10.Value)) / Cint32(temp1))
                    JZDataBuf(9) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(9) >= 700 And JZDataBuf(9) <= 1300 Then
                    ' As with every channel, only the error mark of a passing control is cleared.
                    ' A rejected channel shows a message box instead of setting an error text.
                    Err.SetError(numUpDown10, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压11
            temp1 = (BmuNTCData(21) * 65536.0) + BmuNTCData(20)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(10) * Cint32(Convert.ToUInt32(Me.numUpDown11.Value)) / Cint32(temp1))
                    JZDataBuf(10) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(10) >= 700 And JZDataBuf(10) <= 1300 Then
                    Err.SetError(numUpDown11, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压12
            temp1 = (BmuNTCData(23) * 65536.0) + BmuNTCData(22)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(11) * Cint32(Convert.ToUInt32(Me.numUpDown12.Value)) / Cint32(temp1))
                    JZDataBuf(11) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(11) >= 700 And JZDataBuf(11) <= 1300 Then
                    Err.SetError(numUpDown12, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压13
            temp1 = (BmuNTCData(25) * 65536.0) + BmuNTCData(24)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(12) * Cint32(Convert.ToUInt32(Me.numUpDown13.Value)) / Cint32(temp1))
                    JZDataBuf(12) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(12) >= 700 And JZDataBuf(12) <= 1300 Then
                    Err.SetError(numUpDown13, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压14
            temp1 = (BmuNTCData(27) * 65536.0) + BmuNTCData(26)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(13) * Cint32(Convert.ToUInt32(Me.numUpDown14.Value)) / Cint32(temp1))
                    JZDataBuf(13) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(13) >= 700 And JZDataBuf(13) <= 1300 Then
                    Err.SetError(numUpDown14, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压15
            temp1 = (BmuNTCData(29) * 65536.0) + BmuNTCData(28)
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(14) * Cint32(Convert.ToUInt32(Me.numUpDown15.Value)) / Cint32(temp1))
                    JZDataBuf(14) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                If JZDataBuf(14) >= 700 And JZDataBuf(14) <= 1300 Then
                    Err.SetError(numUpDown15, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If
            '电压16
            temp1 = (BmuNTCData(31) * 65536.0) + BmuNTCData(30)
            ' Channel 16 reads the last pair, BmuNTCData(31) and BmuNTCData(30). So BmuNTCData
            ' needs at least 32 elements and JZCSData at least 16 for the loop to reach this
            ' point.
            If temp1 = 0 Or temp1 = &HFFFFFFFFUI Or JZCSFlag = False Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                Exit Sub
            Else
                Try
                    temp2 = (JZCSData(15) * Cint32(Convert.ToUInt32(Me.numUpDown16.Value)) / Cint32(temp1))
                    JZDataBuf(15) = Cuint16(CShort(temp2))
                Catch ex As Exception
                End Try
                ' The last band check; passing it is the only way to reach the assignment of
                ' WriteJZData below.
                If JZDataBuf(15) >= 700 And JZDataBuf(15) <= 1300 Then
                    Err.SetError(numUpDown16, "")
                Else
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation Or vbOKOnly, Info(info_Text.提示))
                    Exit Sub
                End If
            End If

            ' This is reached only after all sixteen slots passed the band. Setting 9000 also
            ' blocks this handler from running again until the flag is reset to 0.
            ComCmd.WriteJZData = 9000
        End If
    End Sub

    ''' <summary>
    ''' Buttons 17 to 32 each hand their own NumericUpDown to Adjust_Temp with an index one below
    ''' the button number, so btn17 passes 16 and btn32 passes 31. This continues the zero-based
    ''' indexing used for channels 1 to 16 above.
    ''' </summary>
    Private Sub btn17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn17.Click
        ' These handlers check neither ComCmd.WriteJZData nor JZCSFlag before calling Adjust_Temp.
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
        ' As in every handler here, the index is fixed in code rather than read from the control,
        ' so renumbering a control requires changing this literal too.
        Adjust_Temp(numUpDown24, 23)
    End Sub
    Private Sub btn25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn25.Click
        Adjust_Temp(numUpDown25, 24)
    End Sub
    Private Sub btn26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn26.Click
        Adjust_Temp(numUpDown26, 25)
    End Sub
    Private Sub btn27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn27.Click
        Adjust_Temp(numUpDown27, 26)
    End Sub
    Private Sub btn28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn28.Click
        Adjust_Temp(numUpDown28, 27)
    End Sub
    Private Sub btn29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn29.Click
        Adjust_Temp(numUpDown29, 28)
    End Sub
    Private Sub btn30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30.Click
        Adjust_Temp(numUpDown30, 29)
    End Sub
    Private Sub btn31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn31.Click
        Adjust_Temp(numUpDown31, 30)
    End Sub
    Private Sub btn32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn32.Click
        ' btn32 closes the range at index 31, the highest index reached from this form's buttons.
        Adjust_Temp(numUpDown32, 31)
    End Sub
End Class
