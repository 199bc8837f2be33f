' These handlers calibrate up to 16 temperature channels on a connected device and reset some
' locally held values. Each btnN click sends channel N-1 to Adjust_Temp, which computes one new
' coefficient into JZDataBuf and queues it by setting ComCmd.WriteJZData. Button73 queues all 16
' coefficients at their starting value, and Button88 resets the Temp_Sensor fields before
' reloading them. ComCmd.WriteJZData acts as a busy marker: both writers stop early while it is
' non-zero, so only one queued write exists at a time.
Imports NorleNix.ScreenDrawing
Imports NorleNix.Common
Imports NorleNix.SharedFun
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the same value, 10000, into each of the 68 Temp_Sensor fields.
    ''' </summary>
    Private Sub InitXSValue()

        Temp_Sensor1 = 10000
        Temp_Sensor2 = 10000
        Temp_Sensor3 = 10000
        Temp_Sensor4 = 10000
        Temp_Sensor5 = 10000
        Temp_Sensor6 = 10000
        Temp_Sensor7 = 10000
        Temp_Sensor8 = 10000
        Temp_Sensor9 = 10000
        Temp_Sensor10 = 10000
        Temp_Sensor11 = 10000
        Temp_Sensor12 = 10000
        Temp_Sensor13 = 10000
        Temp_Sensor14 = 10000
        Temp_Sensor15 = 10000
        Temp_Sensor16 = 10000
        Temp_Sensor17 = 10000
        Temp_Sensor18 = 10000
        Temp_Sensor19 = 10000
        Temp_Sensor20 = 10000
        Temp_Sensor21 = 10000
        Temp_Sensor22 = 10000
        Temp_Sensor23 = 10000
        Temp_Sensor24 = 10000
        Temp_Sensor25 = 10000
        Temp_Sensor26 = 10000
        Temp_Sensor27 = 10000
        Temp_Sensor28 = 10000
        Temp_Sensor29 = 10000
        Temp_Sensor30 = 10000
        Temp_Sensor31 = 10000
        Temp_Sensor32 = 10000
        Temp_Sensor33 = 10000
        Temp_Sensor34 = 10000
        Temp_Sensor35 = 10000
        Temp_Sensor36 = 10000
        Temp_Sensor37 = 10000
        Temp_Sensor38 = 10000
        Temp_Sensor39 = 10000
        Temp_Sensor40 = 10000
        Temp_Sensor41 = 10000
        Temp_Sensor42 = 10000
        Temp_Sensor43 = 10000
        Temp_Sensor44 = 10000
        Temp_Sensor45 = 10000
        Temp_Sensor46 = 10000
        Temp_Sensor47 = 10000
        Temp_Sensor48 = 10000
        Temp_Sensor49 = 10000
        Temp_Sensor50 = 10000
        Temp_Sensor51 = 10000
        Temp_Sensor52 = 10000
        Temp_Sensor53 = 10000
        Temp_Sensor54 = 10000
        Temp_Sensor55 = 10000
        Temp_Sensor56 = 10000
        Temp_Sensor57 = 10000
        Temp_Sensor58 = 10000
        Temp_Sensor59 = 10000
        Temp_Sensor60 = 10000
        Temp_Sensor61 = 10000
        Temp_Sensor62 = 10000
        Temp_Sensor63 = 10000
        Temp_Sensor64 = 10000
        Temp_Sensor65 = 10000
        Temp_Sensor66 = 10000
        Temp_Sensor67 = 10000
        Temp_Sensor68 = 10000
    End Sub

    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        ' The reset runs before LoadXSValue, so loading starts from these fixed values.
        InitXSValue()
        LoadXSValue()
    End Sub

    ''' <summary>
    ''' Scales channel index's current coefficient by the ratio of the target value in numUpDown to
    ''' the current reading. It only queues the write when the result lands in 700..1300.
    ''' </summary>
    Private Sub Adjust_Temp(ByRef numUpDown As NumericUpDown, ByVal index As UInt16) 'ADC
        If ComCmd.WriteJZData <> 0 Then
            Return
        End If

        ' Each channel's reading takes two 16-bit words: the high word at index*2+1 and the low
        ' word at index*2.
        Dim OldADC As UInt32 = BmuNTCData(index * 2 + 1) * 65536.0R + BmuNTCData(index * 2)
        ' A reading of 0 or UInt32.MaxValue is rejected, and so is a call made while JZCSFlag is
        ' False, because the scaling below divides by the reading and reads JZCSData.
        If OldADC = 0 Or OldADC = UInt32.MaxValue Or Not JZCSFlag Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Return
        End If
        ' ReDim leaves the single element at its default. If the calculation below throws, that
        ' default stays in place and the range check rejects it.
        ReDim JZDataBuf(0)
        Try
            ' Example: coefficient 1000, target 2050, reading 2000 gives 1000*2050/2000 = 1025.
            ' That value is accepted. A target 40% above the reading would give 1400, which is
            ' refused.
            Dim newADC As Integer = JZCSData(index) * Cint32(Convert.ToUInt32(numUpDown.Value)) / Cint32(OldADC)
            JZDataBuf(0) = Cuint16(newADC)
        Catch ex As Exception
        End Try
        ' 700..1300 keeps a change within 30% either side of the 1000 starting value that Button73
        ' restores.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ' The queued code carries the channel: 9000 plus index, so channel 0 gives 9000 and
            ' channel 15 gives 9015.
            ComCmd.WriteJZData = 9000 + index
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If


    End Sub

    ''' <summary>
    ''' Buttons btn1 to btn16 pair with numUpDown1 to numUpDown16 and pass the zero-based channel
    ''' index, which is the button number minus one.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        Adjust_Temp(numUpDown1, 0)

    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        Adjust_Temp(numUpDown2, 1)

    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        Adjust_Temp(numUpDown3, 2)

    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        Adjust_Temp(numUpDown4, 3)


    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        Adjust_Temp(numUpDown5, 4)
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        Adjust_Temp(numUpDown6, 5)
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        Adjust_Temp(numUpDown7, 6)

    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        Adjust_Temp(numUpDown8, 7)

    End Sub
    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        Adjust_Temp(numUpDown9, 8)

    End Sub
    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        Adjust_Temp(numUpDown10, 9)

    End Sub
    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        Adjust_Temp(numUpDown11, 10)

    End Sub
    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        Adjust_Temp(numUpDown12, 11)

    End Sub
    Private Sub btn13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn13.Click
        Adjust_Temp(numUpDown13, 12)

    End Sub
    Private Sub btn14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn14.Click
        Adjust_Temp(numUpDown14, 13)

    End Sub
    Private Sub btn15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn15.Click
        Adjust_Temp(numUpDown15, 14)

    End Sub
    Private Sub btn16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn16.Click
        Adjust_Temp(numUpDown16, 15)

    End Sub


    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If Not JZCSFlag Then
            Return
        End If

        ' Sixteen entries, one for each channel that the btnN handlers can adjust.
        ReDim JZDataBuf(15)
        '模拟量校准恢复初值
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 1000
        JZDataBuf(4) = 1000
        JZDataBuf(5) = 1000
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        JZDataBuf(9) = 1000
        JZDataBuf(10) = 1000
        JZDataBuf(11) = 1000
        JZDataBuf(12) = 1000
        JZDataBuf(13) = 1000
        JZDataBuf(14) = 1000
        JZDataBuf(15) = 1000
        ' &H2328 is 9000, the same code a single write of channel 0 queues. In this case the
        ' buffer holds all 16 entries.
        ComCmd.WriteJZData = &H2328
        ' Clears any error left in the VB Err object.
        Err.Clear()
    End Sub

End Class
