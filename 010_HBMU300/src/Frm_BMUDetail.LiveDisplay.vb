' Refreshes the live BMU detail view on each Timer1 tick from the shared RealTimeData and
' RealTimeByteData arrays. Cell voltages fill the cell controls in Panel2 and byte-packed
' temperatures fill Panel3; for each it derives the maximum, minimum, spread and average, and
' colours cells whose deviation exceeds OverallVD or OverallTD. When a communication error flag is
' set, or the monitored controller name differs from the configured one, it blanks the readings
' instead. It also shows the fan bits, inlet temperatures and module version strings, and enables
' as many checkboxes as RealTimeData(100) says. Both panels must hold as many controls as the
' group counts in BigConfig_BMUConfig.ConfigList entries 17 to 24. When the counts differ, or any
' step throws, the panels are rebuilt through ClearPanel, CreateCells, ClearTemp and
' CreateTempreture, using the form fields totalSum, groupCounts, tempretureCounts and refFirst.
Imports System.IO.Ports
Imports System.Drawing
Imports System.Windows.Forms

Imports System.Timers
Imports System.Media
Imports NorleNix
Imports UserControl

Partial Public Class Frm_BMUDetail
    Inherits System.Windows.Forms.Form

    Protected Overridable Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SharedFun.Cint8(247)

        ' This is the offline branch, taken on a data or port error or a controller mismatch. The
        ' voltage and temperature panels and their labels are hidden, GroupBox2 is shown, the fan
        ' error light turns red, and the inlet and version labels read "---".
        If ComData_Err Or Com_Err Or Not (ContrMonitorName = ContrConfigName) Then
            Me.Label3.Visible = False
            Me.Label5.Visible = False
            Me.Label2.Visible = False
            Me.Label1.Visible = False
            Me.Panel2.Visible = False
            Me.GroupBox2.Visible = True
            Me.PictureBoxFanState.Image = My.Resources.Gray_ULight
            Me.PictureBoxfanErr.Image = My.Resources.Red_ULight
            Me.Panel3.Visible = False
            Me.Label115.Text = "---"
            Me.Label8.Text = "---"
            Me.GroupBox8.Enabled = False
            Me.GroupBox7.Enabled = False
            Me.Label75.Text = "---"
            Me.Label66.Text = "---"
            Me.Label59.Text = "---"
            Me.Label58.Text = "---"
            Me.Label54.Text = "---"
        Else
            Me.GroupBox4.Enabled = True
            Me.GroupBox8.Enabled = True
            Me.GroupBox7.Enabled = True
            Me.Label3.Visible = True
            Me.Label5.Visible = True
            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Panel2.Visible = True
            Me.Panel3.Visible = True
            Try
                Dim tempValue As UShort = 0
                ' VoltValues is reallocated every tick with indices 0 to 120, so the previous
                ' tick's values are discarded. Entries are stored under each cell's Tag and later
                ' read as VoltValues(i + 1) for the control at position i, so the control at
                ' position i is expected to carry Tag i + 1.
                ReDim VoltValues(120)
                ' tempValue counts controls in enumeration order, not by Tag, and picks the status
                ' bits. Bit (tempValue Mod 16) of word (tempValue \ 16) selects orange or green,
                ' and the same bit four words later, when set, overrides with red. For example,
                ' tempValue 21 reads bit 5 of words 1 and 5.
                For Each ce As UserControl.cell In Me.Panel2.Controls
                    Dim value = RealTimeData(voltOffset + ce.Tag - 1)
                    ce.CellVal = GetCellValue(value) & " V"
                    ce.CellIndex = ce.Tag & "#"
                    ' The raw reading is stored as a three-decimal string of value / 10000, so raw
                    ' 36500 becomes "3.650".
                    VoltValues(ce.Tag) = Format(value / 10000.0, "0.000")
                    If ((RealTimeByteData(tempValue \ 16) >> (tempValue Mod 16)) And 1) Then
                        ce.CellIndexBackColor = Color.Orange
                    Else
                        ce.CellIndexBackColor = Color.MediumSpringGreen
                    End If
                    If ((RealTimeByteData(tempValue \ 16 + 4) >> (tempValue Mod 16)) And 1) Then
                        ce.CellIndexBackColor = Color.Red
                    End If
                    tempValue = tempValue + 1
                Next
                If Me.Panel2.Controls.Count > 0 Then
                    ' GetCellValue returns "++++" or "####" for readings that every statistic
                    ' below skips. If the first cell is such a reading, maxVoltVal starts at 0 so
                    ' that any valid cell replaces it, and Label38 keeps its earlier text until
                    ' one does.
                    If (GetCellValue(RealTimeData(voltOffset + 0)) <> "++++") And (GetCellValue(RealTimeData(voltOffset + 0)) <> "####") Then
                        maxVoltVal = CDbl(GetCellValue(RealTimeData(voltOffset + 0)))
                        Label38.Text = CInt(1) & "#"
                    Else
                        maxVoltVal = 0
                    End If
                    ' Position i is shown in Label38 as cell number i + 1. A strict ">" keeps the
                    ' lowest-numbered cell when several share the maximum.
                    For i As Integer = 1 To Me.Panel2.Controls.Count - 1
                        If GetCellValue(RealTimeData(voltOffset + i)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i)) <> "####" Then
                            If CDbl(GetCellValue(RealTimeData(voltOffset + i))) > maxVoltVal Then
                                maxVoltVal = CDbl(GetCellValue(RealTimeData(voltOffset + i)))
                                Label38.Text = CStr(i + 1) & "#"
                            End If
                        End If
                    Next
                    ' A maximum still at 0 is taken to mean that no cell gave a valid reading.
                    If maxVoltVal = 0 Then
                        Me.Label33.Text = "---"
                    Else
                        Me.Label33.Text = maxVoltVal
                    End If
                End If
                If Me.Panel2.Controls.Count > 0 Then
                    If (GetCellValue(RealTimeData(voltOffset + 0)) <> "++++") And (GetCellValue(RealTimeData(voltOffset + 0)) <> "####") Then
                        minVoltVal = CDbl(GetCellValue(RealTimeData(voltOffset + 0)))
                        Label39.Text = CInt(1) & "#"

                    Else
                        ' The sentinel 1000 is above any reading this loop is expected to see, so
                        ' the first valid cell replaces it. A minimum still at 1000 afterwards
                        ' means no valid cell.
                        minVoltVal = 1000
                    End If
                    For i As Integer = 1 To Me.Panel2.Controls.Count - 1
                        If GetCellValue(RealTimeData(voltOffset + i)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i)) <> "####" Then
                            If CDbl(GetCellValue(RealTimeData(voltOffset + i))) < minVoltVal Then
                                minVoltVal = CDbl(GetCellValue(RealTimeData(voltOffset + i)))
                                Label39.Text = CStr(i + 1) & "#"
                            End If
                        End If
                    Next
                    If minVoltVal = 1000 Then
                        Me.Label34.Text = "---"
                    Else
                        Me.Label34.Text = minVoltVal
                    End If
                End If
                ' The spread is computed from the label texts, so it uses the displayed values.
                ' For example, a maximum of 3.412 and a minimum of 3.298 give 0.114 after rounding
                ' to three decimals.
                If Me.Label33.Text = "---" Or Me.Label34.Text = "---" Then
                    Me.Label43.Text = "---"
                Else
                    Dim a1 As Double
                    Dim b1 As Double
                    a1 = CDbl(Me.Label33.Text) - CDbl(Me.Label34.Text)
                    b1 = Math.Round(a1, 3)
                    Me.Label43.Text = b1
                End If

                Dim sumValue As Double = 0
                Dim counts As Integer = 0
                For i As Integer = 0 To Me.Panel2.Controls.Count - 1
                    If GetCellValue(RealTimeData(voltOffset + i)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i)) <> "####" Then
                        sumValue = sumValue + CDbl(GetCellValue(RealTimeData(voltOffset + i)))
                        counts = counts + 1
                    End If
                Next
                ' With no valid cell, counts is 0 and the Double division yields NaN instead of
                ' throwing. The NaN check below turns that into "---".
                Dim aver As Double = sumValue / counts
                Dim temp As Double = Math.Round(aver, 3)
                Me.Label41.Text = temp
                ' This matches NaN under any culture.
                If Double.IsNaN(temp) Then
                    Label41.Text = "---"
                End If

                ' With CheckBox66 clear, each valid cell whose VoltValues entry differs from the
                ' pack minimum by more than OverallVD, after rounding to three decimals, is
                ' painted LightCoral over its status colour. For example, a minimum of 3.300, a
                ' cell at 3.345 and an OverallVD of 0.040 give 0.045, so that cell is marked.
                ' Unmarked cells keep the orange, green or red set above, because nothing here
                ' resets them.
                If CheckBox66.Checked = False Then
                    For i As Integer = 0 To Me.Panel2.Controls.Count - 1
                        If GetCellValue(RealTimeData(voltOffset + i)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i)) <> "####" Then
                            ' VoltValues holds strings, so this subtraction depends on implicit
                            ' conversion to Double.
                            If Math.Round(Math.Abs(VoltValues(i + 1) - minVoltVal), 3) > OverallVD Then
                                Dim ce = DirectCast(Me.Panel2.Controls(i), cell)
                                ce.CellIndexBackColor = Color.LightCoral
                            End If
                        End If
                    Next
                End If
                ' With CheckBox66 checked, the reference is the fixed CustomOverallVD instead of
                ' the measured minimum. The threshold is still OverallVD.
                If CheckBox66.Checked = True Then
                    For i As Integer = 0 To Me.Panel2.Controls.Count - 1
                        If GetCellValue(RealTimeData(voltOffset + i)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i)) <> "####" Then
                            If Math.Round(Math.Abs(VoltValues(i + 1) - CustomOverallVD), 3) > OverallVD Then
                                Dim ce = DirectCast(Me.Panel2.Controls(i), cell)
                                ce.CellIndexBackColor = Color.LightCoral
                            End If
                        End If
                    Next
                End If
                ' Word 8 holds the fan status. Above compatibility level 12, bits 0 and 4 give the
                ' run and fault lights; at 12 and below, bits 8 and 10 are used.
                If (compatibleVersion > 12) Then '兼容性

                    If BitState(RealTimeByteData(8), 0) Then '风扇运行状态
                        Me.PictureBoxFanState.Image = My.Resources.Green_Ulight
                    Else
                        Me.PictureBoxFanState.Image = My.Resources.Gray_ULight
                    End If
                    If BitState(RealTimeByteData(8), 4) Then '风扇故障
                        Me.PictureBoxfanErr.Image = My.Resources.Green_Ulight
                    Else
                        Me.PictureBoxfanErr.Image = My.Resources.Gray_ULight
                    End If
                Else
                    If BitState(RealTimeByteData(8), 8) Then '风扇运行状态
                        Me.PictureBoxFanState.Image = My.Resources.Green_Ulight
                    Else
                        Me.PictureBoxFanState.Image = My.Resources.Gray_ULight
                    End If
                    If BitState(RealTimeByteData(8), 10) Then '风扇故障
                        Me.PictureBoxfanErr.Image = My.Resources.Green_Ulight
                    Else
                        Me.PictureBoxfanErr.Image = My.Resources.Gray_ULight
                    End If
                End If
                ' This repeats the outer test. If it holds at this point, only the temperature
                ' panel is hidden and the inlet labels are blanked; none of the configuration
                ' checks further down run.
                If ComData_Err Or Com_Err Or Not (ContrMonitorName = ContrConfigName) Then 'HBMU300不匹配 配置无响应

                    Me.Panel3.Visible = False
                    Me.GroupBox2.Visible = True
                    Me.Label115.Text = "---"
                    Me.Label6.Text = "---"
                Else

                    ' totalSum is a form field shared with the rebuild code. Here it is reset to
                    ' the number of temperature slots, the sum of the four tempretureCounts.
                    totalSum = 0
                    For Each v In tempretureCounts
                        totalSum += v
                    Next
                    ' Each RealTimeData word from tempOffset packs two temperatures. The low byte
                    ' goes to Panel3 control 2i and the high byte to control 2i + 1, for at most
                    ' 64 slots. With totalSum 5, words 0 and 1 fill slots 0 to 3, and word 2 fills
                    ' only slot 4.
                    For i As Integer = 0 To 31
                        If i * 2 < totalSum Then
                            ' If Panel3 holds fewer controls than totalSum, Controls(i * 2)
                            ' throws. The exception reaches the Catch, which rebuilds both panels
                            ' from the configuration.
                            Dim c = DirectCast(Me.Panel3.Controls(i * 2), cell)
                            c.CellVal = GetTempValue(RealTimeData(tempOffset + i) And &HFF) & " ℃"
                            c.CellIndex = c.Tag & "#"
                        End If
                        If i * 2 + 1 < totalSum Then
                            Dim c = DirectCast(Me.Panel3.Controls(i * 2 + 1), cell)
                            c.CellVal = GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) & " ℃"
                            c.CellIndex = c.Tag & "#"
                        End If
                    Next
                    ' totalSum is summed again from tempretureCounts before the statistics loops.
                    ' Their slot bounds rely on this value.
                    totalSum = 0
                    For Each v In tempretureCounts
                        totalSum += v
                    Next
                    ' The loop starts again at word 0, so the first low byte is compared with
                    ' itself. A strict ">" means it does not count as an update.
                    If Me.Panel3.Controls.Count > 0 Then
                        If (GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "####") Then
                            maxTempVal = GetTempValue(RealTimeData(tempOffset + 0) And &HFF)
                            Label48.Text = 1 & "#"
                        Else
                            ' With no valid first reading, -1000 is the starting point. If no slot
                            ' is valid at all, Label57 ends up showing -1000 rather than "---".
                            maxTempVal = -1000
                        End If
                        ' Flag records whether any reading beat the starting value. If none did,
                        ' the first reading was the maximum (or -1000 was kept), and Label57 is
                        ' set after the loop; Label48 then keeps "1#" or its earlier text.
                        Dim Flag As Boolean = False
                        For i As Integer = 0 To 31
                            If i * 2 < totalSum Then
                                Dim c = DirectCast(Me.Panel3.Controls(i * 2), cell)
                                If (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "####") Then
                                    If CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF)) > maxTempVal Then
                                        maxTempVal = CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF))
                                        c.CellIndex = c.Tag & "#"
                                        Label57.Text = maxTempVal
                                        Label48.Text = c.CellIndex
                                        Flag = True
                                    End If
                                End If
                            End If
                            If i * 2 + 1 < totalSum Then
                                Dim c = DirectCast(Me.Panel3.Controls(i * 2 + 1), cell)
                                If (GetTempValue(CUShort(RealTimeData(tempOffset + i) >> 8)) <> "++++") And (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "####") Then
                                    If CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8)))) > maxTempVal Then
                                        maxTempVal = CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))))
                                        c.CellIndex = c.Tag & "#"
                                        Label57.Text = maxTempVal
                                        Label48.Text = c.CellIndex
                                        Flag = True
                                    End If
                                End If
                            End If
                        Next
                        If Flag = False Then
                            Label57.Text = maxTempVal
                        End If
                    End If
                    If Me.Panel3.Controls.Count > 0 Then
                        If (GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "####") Then
                            minTempVal = GetTempValue(RealTimeData(tempOffset + 0) And &HFF)
                            Label49.Text = 1 & "#"
                        Else
                            ' Mirrors the maximum search with a sentinel of 1000. If no slot is
                            ' valid, Label56 shows 1000.
                            minTempVal = 1000
                        End If
                        Dim Flag As Boolean = False
                        For i As Integer = 0 To 31
                            If i * 2 < totalSum Then
                                Dim c = DirectCast(Me.Panel3.Controls(i * 2), cell)
                                If (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "####") Then
                                    If CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF)) < minTempVal Then
                                        minTempVal = CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF))
                                        c.CellIndex = c.Tag & "#"
                                        Label56.Text = minTempVal
                                        Label49.Text = c.CellIndex
                                        Flag = True
                                    End If
                                End If
                            End If
                            If i * 2 + 1 < totalSum Then
                                Dim c = DirectCast(Me.Panel3.Controls(i * 2 + 1), cell)
                                If (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "++++") And (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "####") Then
                                    If CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8)))) < minTempVal Then
                                        minTempVal = CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))))
                                        c.CellIndex = c.Tag & "#"
                                        Label56.Text = minTempVal
                                        Label49.Text = c.CellIndex
                                        Flag = True
                                    End If
                                End If
                            End If
                        Next
                        If Flag = False Then
                            Label56.Text = minTempVal
                        End If

                    End If

                    ' The temperature spread is parsed from the displayed labels and rounded to
                    ' whole degrees. For example, 38 and 25 give 13.
                    If Me.Label57.Text = "---" Or Me.Label56.Text = "---" Then
                        Me.Label52.Text = "---"
                    Else
                        Dim a1 As Double
                        Dim b1 As Double
                        a1 = CDbl(Me.Label57.Text) - CDbl(Me.Label56.Text)
                        b1 = Math.Round(a1, 0)
                        Me.Label52.Text = b1
                    End If

                    ' Like the display loops, this average covers only the byte slots below
                    ' totalSum. Readings that GetTempValue reports as "++++" or "####" are left
                    ' out of both the sum and the count.
                    Dim sumValue1 As Double = 0
                    Dim counts1 As Integer = 0
                    For i As Integer = 0 To 31
                        If i * 2 < totalSum AndAlso (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "####") Then
                            sumValue1 = sumValue1 + CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF))
                            counts1 = counts1 + 1
                        End If
                        If i * 2 + 1 < totalSum AndAlso (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "++++") And (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "####") Then
                            sumValue1 = sumValue1 + CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))))
                            counts1 = counts1 + 1
                        End If
                    Next
                    ' With no valid slot, counts1 is 0 and the Double division gives NaN, which
                    ' the check below shows as "---". Math.Round uses round-half-to-even by
                    ' default, so an average of 24.5 shows as 24 and 25.5 as 26.
                    Dim aver1 As Double = sumValue1 / counts1
                    Dim temp1 As Double = Math.Round(aver1, 0)
                    Me.Label55.Text = temp1
                    If Double.IsNaN(temp1) Then
                        Label55.Text = "---"
                    End If

                    ' With CheckBox67 clear, each valid slot that differs from the minimum
                    ' temperature by more than OverallTD turns LightCoral, and all other slots
                    ' below totalSum are reset to DeepSkyBlue. For example, a minimum of 25, a
                    ' slot at 31 and an OverallTD of 5 give 6, so that slot is marked. Unlike the
                    ' voltage cells, every temperature slot gets its colour set again on each
                    ' tick.
                    If CheckBox67.Checked = False Then
                        For i As Integer = 0 To 31
                            If i * 2 < totalSum AndAlso (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "####") Then
                                If Math.Abs(CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF)) - minTempVal) > OverallTD Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i), cell)
                                    c.CellIndexBackColor = Color.LightCoral
                                Else
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue

                                End If
                            Else
                                ' Slots inside totalSum whose reading is "++++" or "####" are
                                ' painted DeepSkyBlue, so an earlier LightCoral does not persist
                                ' on them.
                                If i * 2 < totalSum Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue
                                End If
                            End If
                            If i * 2 + 1 < totalSum AndAlso (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "++++") And (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "####") Then
                                If Math.Abs(CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8)))) - minTempVal) > OverallTD Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i + 1), cell)
                                    c.CellIndexBackColor = Color.LightCoral
                                Else
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i + 1), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue

                                End If
                            Else
                                If i * 2 + 1 < totalSum Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i + 1), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue
                                End If
                            End If
                        Next
                    End If
                    ' With CheckBox67 checked, slots are compared with the fixed CustomOverallTD
                    ' instead of the measured minimum, still against OverallTD.
                    If CheckBox67.Checked = True Then
                        For i As Integer = 0 To 31
                            If i * 2 < totalSum AndAlso (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "++++") And (GetTempValue(RealTimeData(tempOffset + i) And &HFF) <> "####") Then
                                If Math.Abs(CDbl(GetTempValue(RealTimeData(tempOffset + i) And &HFF)) - CustomOverallTD) > OverallTD Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i), cell)
                                    c.CellIndexBackColor = Color.LightCoral
                                Else
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue

                                End If
                            Else
                                If i * 2 < totalSum Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue
                                End If
                            End If
                            If i * 2 + 1 < totalSum AndAlso (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "++++") And (GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8))) <> "####") Then
                                If Math.Abs(CDbl(GetTempValue((CUShort(RealTimeData(tempOffset + i) >> 8)))) - CustomOverallTD) > OverallTD Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i + 1), cell)
                                    c.CellIndexBackColor = Color.LightCoral
                                Else
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i + 1), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue

                                End If
                            Else
                                If i * 2 + 1 < totalSum Then
                                    Dim c = DirectCast(Me.Panel3.Controls(2 * i + 1), cell)
                                    c.CellIndexBackColor = Color.DeepSkyBlue
                                End If
                            End If
                        Next

                    End If
                    ' The two inlet temperatures come from different words: the low byte of word
                    ' 98 and the high byte of word 99.
                    Me.Label115.Text = GetTempValue(RealTimeData(98) And &HFF) '高压InTemp温度 
                    Me.Label8.Text = GetTempValue((CUShort(RealTimeData(99) >> 8))) '低压InTemp温度 

                    ' When the monitored name is exactly "HBMU300", the label shows "HBMU300-64";
                    ' for any other name it shows "HBMU300".
                    Me.Label75.Text = IIf(ContrMonitorName = "HBMU300", "HBMU300-64", "HBMU300") '控制器名称
                    Me.Label66.Text = ContrMonitorSofVersion '模块软件版本
                    Me.Label59.Text = ContrMonitorSofVersionDate '模块软件版本年月
                    Me.Label58.Text = ContrMonitorHardVersion '模块硬件版本
                    Me.Label54.Text = ContrMonitorHardVersionDate '模块硬件版本年月


                    ' RealTimeData(100) gives how many checkboxes are usable. The first that many
                    ' are enabled; a value larger than the array throws and falls into the Catch.
                    For i As Integer = 0 To RealTimeData(100) - 1
                        If checkBoxs1_64(i).Enabled = False Then
                            checkBoxs1_64(i).Enabled = True
                        End If
                    Next

                    ' The remaining checkboxes are disabled and also unchecked, so a selection
                    ' cannot stay on an unavailable entry. With RealTimeData(100) equal to 0,
                    ' every checkbox is disabled.
                    For i As Integer = RealTimeData(100) To checkBoxs1_64.Length - 1
                        checkBoxs1_64(i).Enabled = False
                        checkBoxs1_64(i).Checked = False
                    Next


                    ' ConfigList entries 17 to 20 are the four cell group counts and 21 to 24 the
                    ' four temperature group counts. If either sum differs from the number of
                    ' controls in its panel, refFirst is set.
                    If Not (CInt(BigConfig_BMUConfig.ConfigList(17).ModValue + BigConfig_BMUConfig.ConfigList(18).ModValue + BigConfig_BMUConfig.ConfigList(19).ModValue + BigConfig_BMUConfig.ConfigList(20).ModValue) = Me.Panel2.Controls.Count) Then
                        refFirst = True
                    ElseIf Not (CInt(BigConfig_BMUConfig.ConfigList(21).ModValue + BigConfig_BMUConfig.ConfigList(22).ModValue + BigConfig_BMUConfig.ConfigList(23).ModValue + BigConfig_BMUConfig.ConfigList(24).ModValue) = Me.Panel3.Controls.Count) Then
                        refFirst = True
                    End If
                    ' The rebuild is skipped while entry 17 is 0. In that case refFirst stays
                    ' True, because it is a form field, so the rebuild is tried again on every
                    ' later tick until entry 17 becomes nonzero.
                    If refFirst = True And (Not BigConfig_BMUConfig.ConfigList(17).ModValue = 0) Then
                        ' The counts pass through the NumericUpDown controls before being read
                        ' back. Assigning a value outside a control's Minimum or Maximum raises
                        ' ArgumentOutOfRangeException, which the Catch handles.
                        Me.NumericUpDown1.Value = BigConfig_BMUConfig.ConfigList(17).ModValue
                        Me.NumericUpDown2.Value = BigConfig_BMUConfig.ConfigList(18).ModValue
                        Me.NumericUpDown3.Value = BigConfig_BMUConfig.ConfigList(19).ModValue
                        Me.NumericUpDown4.Value = BigConfig_BMUConfig.ConfigList(20).ModValue

                        Me.NumericUpDown5.Value = BigConfig_BMUConfig.ConfigList(21).ModValue
                        Me.NumericUpDown6.Value = BigConfig_BMUConfig.ConfigList(22).ModValue
                        Me.NumericUpDown7.Value = BigConfig_BMUConfig.ConfigList(23).ModValue
                        Me.NumericUpDown8.Value = BigConfig_BMUConfig.ConfigList(24).ModValue
                        groupCounts(0) = Convert.ToInt32(NumericUpDown1.Value)
                        groupCounts(1) = Convert.ToInt32(NumericUpDown2.Value)
                        groupCounts(2) = Convert.ToInt32(NumericUpDown3.Value)
                        groupCounts(3) = Convert.ToInt32(NumericUpDown4.Value)
                        ' Each panel is cleared before CreateCells or CreateTempreture fills it.
                        ' totalSum is recomputed for each call, so after this block it holds the
                        ' temperature total.
                        ClearPanel()
                        totalSum = 0
                        For Each v In groupCounts
                            totalSum += v
                        Next
                        CreateCells(groupCounts, totalSum)

                        tempretureCounts(0) = Convert.ToInt32(NumericUpDown5.Value)
                        tempretureCounts(1) = Convert.ToInt32(NumericUpDown6.Value)
                        tempretureCounts(2) = Convert.ToInt32(NumericUpDown7.Value)
                        tempretureCounts(3) = Convert.ToInt32(NumericUpDown8.Value)

                        ClearTemp()
                        totalSum = 0
                        For Each v In tempretureCounts
                            totalSum += v
                        Next
                        CreateTempreture(tempretureCounts, totalSum)

                        ' Clearing refFirst ends the rebuild until a later count mismatch sets it
                        ' again.
                        refFirst = False
                    End If
                    ' The group counts are shown from the configuration on every tick, whether or
                    ' not a rebuild happened.
                    Me.Label95.Text = BigConfig_BMUConfig.ConfigList(17).ModValue
                    Me.Label22.Text = BigConfig_BMUConfig.ConfigList(18).ModValue
                    Me.Label21.Text = BigConfig_BMUConfig.ConfigList(19).ModValue
                    Me.Label23.Text = BigConfig_BMUConfig.ConfigList(20).ModValue

                    Me.Label24.Text = BigConfig_BMUConfig.ConfigList(21).ModValue
                    Me.Label26.Text = BigConfig_BMUConfig.ConfigList(22).ModValue
                    Me.Label25.Text = BigConfig_BMUConfig.ConfigList(23).ModValue
                    Me.Label27.Text = BigConfig_BMUConfig.ConfigList(24).ModValue
                End If
            Catch ex As Exception

                ' Any exception in the online branch leads here and rebuilds both panels from
                ' ConfigList entries 17 to 24 without checking for zero counts. An exception
                ' thrown inside this Catch is not handled by this method.
                Me.NumericUpDown1.Value = BigConfig_BMUConfig.ConfigList(17).ModValue
                Me.NumericUpDown2.Value = BigConfig_BMUConfig.ConfigList(18).ModValue
                Me.NumericUpDown3.Value = BigConfig_BMUConfig.ConfigList(19).ModValue
                Me.NumericUpDown4.Value = BigConfig_BMUConfig.ConfigList(20).ModValue

                Me.NumericUpDown5.Value = BigConfig_BMUConfig.ConfigList(21).ModValue
                Me.NumericUpDown6.Value = BigConfig_BMUConfig.ConfigList(22).ModValue
                Me.NumericUpDown7.Value = BigConfig_BMUConfig.ConfigList(23).ModValue
                Me.NumericUpDown8.Value = BigConfig_BMUConfig.ConfigList(24).ModValue
                groupCounts(0) = Convert.ToInt32(NumericUpDown1.Value)
                groupCounts(1) = Convert.ToInt32(NumericUpDown2.Value)
                groupCounts(2) = Convert.ToInt32(NumericUpDown3.Value)
                groupCounts(3) = Convert.ToInt32(NumericUpDown4.Value)
                ClearPanel()
                totalSum = 0
                For Each v In groupCounts
                    totalSum += v
                Next
                CreateCells(groupCounts, totalSum)

                tempretureCounts(0) = Convert.ToInt32(NumericUpDown5.Value)
                tempretureCounts(1) = Convert.ToInt32(NumericUpDown6.Value)
                tempretureCounts(2) = Convert.ToInt32(NumericUpDown7.Value)
                tempretureCounts(3) = Convert.ToInt32(NumericUpDown8.Value)

                ClearTemp()
                totalSum = 0
                For Each v In tempretureCounts
                    totalSum += v
                Next

                ' As in the normal path, totalSum is left holding the temperature total, and
                ' refFirst is cleared because the panels now match the configuration.
                CreateTempreture(tempretureCounts, totalSum)
                refFirst = False
                Me.Label95.Text = BigConfig_BMUConfig.ConfigList(17).ModValue
                Me.Label22.Text = BigConfig_BMUConfig.ConfigList(18).ModValue
                Me.Label21.Text = BigConfig_BMUConfig.ConfigList(19).ModValue
                Me.Label23.Text = BigConfig_BMUConfig.ConfigList(20).ModValue

                Me.Label24.Text = BigConfig_BMUConfig.ConfigList(21).ModValue
                Me.Label26.Text = BigConfig_BMUConfig.ConfigList(22).ModValue
                Me.Label25.Text = BigConfig_BMUConfig.ConfigList(23).ModValue
                Me.Label27.Text = BigConfig_BMUConfig.ConfigList(24).ModValue
            End Try

        End If

    End Sub
End Class
