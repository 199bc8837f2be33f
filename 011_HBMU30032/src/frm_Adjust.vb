' Lets the user recalibrate individual channels by computing new coefficients and handing them to
' a communication layer through shared state. A set of shared Double fields holds one reference
' value per channel; LoadXSValue pushes them into the matching NumericUpDown controls, SaveXSValue
' reads them back, and Button88 first resets them to 10000. Each of sixteen channel buttons passes
' its control and a zero-based index to Adjust_Temp, which scales the existing coefficient by the
' ratio of the entered value to the raw BmuNTCData reading, checks the result, puts it in
' JZDataBuf and then sets ComCmd.WriteJZData. Button73 instead loads 1000 into all sixteen slots.
' Both paths refuse to start while WriteJZData is nonzero, so each request must be taken and
' cleared elsewhere before the next one.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are shared rather than per-instance, so the 34 values survive closing and reopening
    ''' the form within the process. Channels 1–32 plus 65 and 67 each pair with the NumericUpDown
    ''' of the same number.
    ''' </summary>
    Private Shared Temp_Sensor1 As Double
    Private Shared Temp_Sensor2 As Double
    Private Shared Temp_Sensor3 As Double
    Private Shared Temp_Sensor4 As Double
    Private Shared Temp_Sensor5 As Double
    Private Shared Temp_Sensor6 As Double
    Private Shared Temp_Sensor7 As Double
    Private Shared Temp_Sensor8 As Double
    Private Shared Temp_Sensor9 As Double
    Private Shared Temp_Sensor10 As Double
    Private Shared Temp_Sensor11 As Double
    Private Shared Temp_Sensor12 As Double
    Private Shared Temp_Sensor13 As Double
    Private Shared Temp_Sensor14 As Double
    Private Shared Temp_Sensor15 As Double
    Private Shared Temp_Sensor16 As Double
    Private Shared Temp_Sensor17 As Double
    Private Shared Temp_Sensor18 As Double
    Private Shared Temp_Sensor19 As Double
    Private Shared Temp_Sensor20 As Double
    Private Shared Temp_Sensor21 As Double
    Private Shared Temp_Sensor22 As Double
    Private Shared Temp_Sensor23 As Double
    Private Shared Temp_Sensor24 As Double
    Private Shared Temp_Sensor25 As Double
    Private Shared Temp_Sensor26 As Double
    Private Shared Temp_Sensor27 As Double
    Private Shared Temp_Sensor28 As Double
    Private Shared Temp_Sensor29 As Double
    Private Shared Temp_Sensor30 As Double
    Private Shared Temp_Sensor31 As Double
    Private Shared Temp_Sensor32 As Double
    Private Shared Temp_Sensor65 As Double
    Private Shared Temp_Sensor67 As Double

    Private Sub LoadXSValue()

        ' Assigning to Value raises ArgumentOutOfRangeException when a stored value lies outside
        ' that control's Minimum..Maximum, and that stops the remaining assignments.
        Me.numUpDown1.Value = CDec(frm_Adjust.Temp_Sensor1)
        Me.numUpDown2.Value = CDec(frm_Adjust.Temp_Sensor2)
        Me.numUpDown3.Value = CDec(frm_Adjust.Temp_Sensor3)
        Me.numUpDown4.Value = CDec(frm_Adjust.Temp_Sensor4)
        Me.numUpDown5.Value = CDec(frm_Adjust.Temp_Sensor5)
        Me.numUpDown6.Value = CDec(frm_Adjust.Temp_Sensor6)
        Me.numUpDown7.Value = CDec(frm_Adjust.Temp_Sensor7)
        Me.numUpDown8.Value = CDec(frm_Adjust.Temp_Sensor8)
        Me.numUpDown9.Value = CDec(frm_Adjust.Temp_Sensor9)
        Me.numUpDown10.Value = CDec(frm_Adjust.Temp_Sensor10)
        Me.numUpDown11.Value = CDec(frm_Adjust.Temp_Sensor11)
        Me.numUpDown12.Value = CDec(frm_Adjust.Temp_Sensor12)
        Me.numUpDown13.Value = CDec(frm_Adjust.Temp_Sensor13)
        Me.numUpDown14.Value = CDec(frm_Adjust.Temp_Sensor14)
        Me.numUpDown15.Value = CDec(frm_Adjust.Temp_Sensor15)
        Me.numUpDown16.Value = CDec(frm_Adjust.Temp_Sensor16)
        Me.numUpDown17.Value = CDec(frm_Adjust.Temp_Sensor17)
        Me.numUpDown18.Value = CDec(frm_Adjust.Temp_Sensor18)
        Me.numUpDown19.Value = CDec(frm_Adjust.Temp_Sensor19)
        Me.numUpDown20.Value = CDec(frm_Adjust.Temp_Sensor20)
        Me.numUpDown21.Value = CDec(frm_Adjust.Temp_Sensor21)
        Me.numUpDown22.Value = CDec(frm_Adjust.Temp_Sensor22)
        Me.numUpDown23.Value = CDec(frm_Adjust.Temp_Sensor23)
        Me.numUpDown24.Value = CDec(frm_Adjust.Temp_Sensor24)
        Me.numUpDown25.Value = CDec(frm_Adjust.Temp_Sensor25)
        Me.numUpDown26.Value = CDec(frm_Adjust.Temp_Sensor26)
        Me.numUpDown27.Value = CDec(frm_Adjust.Temp_Sensor27)
        Me.numUpDown28.Value = CDec(frm_Adjust.Temp_Sensor28)
        Me.numUpDown29.Value = CDec(frm_Adjust.Temp_Sensor29)
        Me.numUpDown30.Value = CDec(frm_Adjust.Temp_Sensor30)
        Me.numUpDown31.Value = CDec(frm_Adjust.Temp_Sensor31)
        Me.numUpDown32.Value = CDec(frm_Adjust.Temp_Sensor32)
        Me.numUpDown65.Value = CDec(frm_Adjust.Temp_Sensor65)
        Me.numUpDown67.Value = CDec(frm_Adjust.Temp_Sensor67)

    End Sub

    Private Sub SaveXSValue()

        ' This is the inverse of LoadXSValue. It copies each control's Decimal back into its
        ' shared Double, so a later form instance that loads them shows the same numbers.
        frm_Adjust.Temp_Sensor1 = CDbl(Me.numUpDown1.Value)
        frm_Adjust.Temp_Sensor2 = CDbl(Me.numUpDown2.Value)
        frm_Adjust.Temp_Sensor3 = CDbl(Me.numUpDown3.Value)
        frm_Adjust.Temp_Sensor4 = CDbl(Me.numUpDown4.Value)
        frm_Adjust.Temp_Sensor5 = CDbl(Me.numUpDown5.Value)
        frm_Adjust.Temp_Sensor6 = CDbl(Me.numUpDown6.Value)
        frm_Adjust.Temp_Sensor7 = CDbl(Me.numUpDown7.Value)
        frm_Adjust.Temp_Sensor8 = CDbl(Me.numUpDown8.Value)
        frm_Adjust.Temp_Sensor9 = CDbl(Me.numUpDown9.Value)
        frm_Adjust.Temp_Sensor10 = CDbl(Me.numUpDown10.Value)
        frm_Adjust.Temp_Sensor11 = CDbl(Me.numUpDown11.Value)
        frm_Adjust.Temp_Sensor12 = CDbl(Me.numUpDown12.Value)
        frm_Adjust.Temp_Sensor13 = CDbl(Me.numUpDown13.Value)
        frm_Adjust.Temp_Sensor14 = CDbl(Me.numUpDown14.Value)
        frm_Adjust.Temp_Sensor15 = CDbl(Me.numUpDown15.Value)
        frm_Adjust.Temp_Sensor16 = CDbl(Me.numUpDown16.Value)
        frm_Adjust.Temp_Sensor17 = CDbl(Me.numUpDown17.Value)
        frm_Adjust.Temp_Sensor18 = CDbl(Me.numUpDown18.Value)
        frm_Adjust.Temp_Sensor19 = CDbl(Me.numUpDown19.Value)
        frm_Adjust.Temp_Sensor20 = CDbl(Me.numUpDown20.Value)
        frm_Adjust.Temp_Sensor21 = CDbl(Me.numUpDown21.Value)
        frm_Adjust.Temp_Sensor22 = CDbl(Me.numUpDown22.Value)
        frm_Adjust.Temp_Sensor23 = CDbl(Me.numUpDown23.Value)
        frm_Adjust.Temp_Sensor24 = CDbl(Me.numUpDown24.Value)
        frm_Adjust.Temp_Sensor25 = CDbl(Me.numUpDown25.Value)
        frm_Adjust.Temp_Sensor26 = CDbl(Me.numUpDown26.Value)
        frm_Adjust.Temp_Sensor27 = CDbl(Me.numUpDown27.Value)
        frm_Adjust.Temp_Sensor28 = CDbl(Me.numUpDown28.Value)
        frm_Adjust.Temp_Sensor29 = CDbl(Me.numUpDown29.Value)
        frm_Adjust.Temp_Sensor30 = CDbl(Me.numUpDown30.Value)
        frm_Adjust.Temp_Sensor31 = CDbl(Me.numUpDown31.Value)
        frm_Adjust.Temp_Sensor32 = CDbl(Me.numUpDown32.Value)
        frm_Adjust.Temp_Sensor65 = CDbl(Me.numUpDown65.Value)
        frm_Adjust.Temp_Sensor67 = CDbl(Me.numUpDown67.Value)

    End Sub


    Private Sub InitXSValue()
        ' 10000 is the one default for every channel. It reaches the controls only when
        ' LoadXSValue runs afterwards, as Button88 does.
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
        Temp_Sensor65 = 10000
        Temp_Sensor67 = 10000
    End Sub

    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        ' The reset must come before the load. Otherwise the controls would show the previous
        ' shared values again.
        Call InitXSValue()
        Call LoadXSValue()
    End Sub
    ''' <summary>
    ''' Computes one channel's new coefficient and queues it for writing. On any refusal it leaves
    ''' WriteJZData untouched and shows a message, except when a write is already pending; in that
    ''' case it returns silently.
    ''' </summary>
    Private Sub Adjust_Temp(ByRef numUpDown As NumericUpDown, ByVal index As UInt16)

        ' A nonzero WriteJZData means an earlier request has not been taken yet. Returning here
        ' keeps JZDataBuf from being replaced while that request is still pending.
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        Dim BmuData As UInt32

        ' Each channel uses two consecutive 16-bit words, with the high word at the odd slot. For
        ' index 2 the words are 5 (high) and 4 (low), so high 1 and low 16 give 65536 + 16 =
        ' 65552.
        BmuData = BmuNTCData(index * 2 + 1) * 65536.0 + BmuNTCData(index * 2)

        ' A zero reading would divide by zero below, and 4294967295 (all 32 bits set) is rejected
        ' as well. The write is also refused whenever JZCSFlag is False.
        If BmuData = 0 Or BmuData = 4294967295.0 Or JZCSFlag = False Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

        ' ReDim without Preserve leaves a single slot at its default value. That default is what
        ' remains if the calculation below throws.
        ReDim JZDataBuf(0)
        Try
            ' New coefficient = old coefficient × entered value ÷ reading, rounded by CInt. For
            ' example, old 1000, entered 10500 and reading 10000 give 1050. Any conversion or
            ' overflow error is swallowed by the empty Catch, which leaves the slot at its default
            ' (0 for a numeric array), so the range check then rejects it.
            Dim JzValue = CInt((JZCSData(index) * Cint32(CType(numUpDown.Value, System.UInt32))) / CInt32(BmuData))
            JZDataBuf(0) = Cuint16(CType(JzValue, Int16))
        Catch ex As System.Exception
        End Try


        ' Only coefficients within ±30% of 1000, the value Button73 writes to every channel, are
        ' accepted; 1050 passes, while 650 would be refused. 9000 + index carries the channel
        ' number with the one-entry buffer, so index 3 gives 9003.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9000 + index
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If

    End Sub
    ''' <summary>
    ''' The channel buttons btn1..btn16 each pass their own NumericUpDown and a zero-based index one
    ''' below the button number. Only these sixteen channels can be written this way.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click

        Call Adjust_Temp(Me.numUpDown1, 0)

    End Sub
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        Call Adjust_Temp(Me.numUpDown2, 1)

    End Sub
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        Call Adjust_Temp(Me.numUpDown3, 2)

    End Sub
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        Call Adjust_Temp(Me.numUpDown4, 3)

    End Sub
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        Call Adjust_Temp(Me.numUpDown5, 4)

    End Sub
    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        Call Adjust_Temp(Me.numUpDown6, 5)

    End Sub
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        Call Adjust_Temp(Me.numUpDown7, 6)

    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        Call Adjust_Temp(Me.numUpDown8, 7)

    End Sub
    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click

        Call Adjust_Temp(Me.numUpDown9, 8)

    End Sub
    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        Call Adjust_Temp(Me.numUpDown10, 9)

    End Sub
    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        Call Adjust_Temp(Me.numUpDown11, 10)

    End Sub
    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        Call Adjust_Temp(Me.numUpDown12, 11)

    End Sub
    Private Sub btn13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn13.Click

        Call Adjust_Temp(Me.numUpDown13, 12)

    End Sub
    Private Sub btn14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn14.Click
        Call Adjust_Temp(Me.numUpDown14, 13)

    End Sub


    Private Sub btn15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn15.Click

        Call Adjust_Temp(Me.numUpDown15, 14)


    End Sub

    ''' <summary>
    ''' btn16 with index 15 is the last channel, matching the highest slot of the sixteen-entry
    ''' buffer that Button73 fills.
    ''' </summary>
    Private Sub btn16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn16.Click

        Call Adjust_Temp(Me.numUpDown16, 15)


    End Sub


    Private Sub Button73_Click(sender As System.Object, e As System.EventArgs) Handles Button73.Click

        ' This is the same pending-write guard as in Adjust_Temp. Unlike there, a False JZCSFlag
        ' below returns silently without a message.
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        If JZCSFlag = False Then Exit Sub

        ' The buffer has sixteen entries, indices 0..15, one per channel button. Each gets 1000,
        ' the centre of Adjust_Temp's 700..1300 window, so one request sets every coefficient back
        ' to that value.
        ReDim JZDataBuf(15)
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
        ' 9000 with no offset is the same value Adjust_Temp produces for index 0. Here it is
        ' paired with a sixteen-entry buffer instead of a one-entry buffer.
        ComCmd.WriteJZData = 9000

        Err.Clear()
    End Sub


End Class
