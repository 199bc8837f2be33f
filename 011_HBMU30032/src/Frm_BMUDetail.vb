' Refreshes a battery-module detail form on each timer tick by reading shared real-time buffers
' and writing the results into cell controls and labels. The tick first decides whether data can
' be shown at all. If it can, it fills the voltage cells in Panel2 and derives their max, min,
' spread and average, then does the same for the temperature cells in Panel3. Next it enables
' checkboxes up to a count taken from the data. Finally it rebuilds both cell panels when the
' configured counts no longer match the controls on screen. Form-level members such as totalSum,
' refFirst, the group-count arrays and the min/max values carry state between ticks and the
' ClearPanel/CreateCells/ClearTemp/CreateTempreture helpers.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports UserControl
Partial Public Class Frm_BMUDetail
    Inherits HBMU300.Frm_BMUDetail

    ''' <summary>
    ''' Overrides the base form's tick handler. Every failure inside the main Try lands in the outer
    ''' Catch, which rebuilds both panels from configuration, so a bad tick repairs the layout
    ''' instead of raising.
    ''' </summary>
    Protected Overrides Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Locals that hold the rounded averages; they are used only to fill the average labels.
        Dim avgVolt As Double
        Dim avgTemp As Double


        Cint8(247)

        ' A communication or data error, or a mismatch between the monitored and configured
        ' controller names, blanks the view. Labels and both cell panels are hidden, the fan lamps
        ' are forced to gray/red and the info labels show dashes. The early return keeps stale
        ' readings from being drawn.
        If ComData_Err = True Or Com_Err = True Or ContrMonitorName <> ContrConfigName Then
            Label3.Visible = False
            Label5.Visible = False
            Label2.Visible = False
            Label1.Visible = False

            Panel2.Visible = False

            GroupBox2.Visible = True
            PictureBoxFanState.Image = My.Resources.Gray_ULight
            PictureBoxfanErr.Image = My.Resources.Red_ULight
            Panel3.Visible = False

            Label115.Text = "- - -"
            Label8.Text = "---"
            GroupBox8.Enabled = False
            GroupBox7.Enabled = False
            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label54.Text = "---"
            Exit Sub
        Else
            ' The normal path makes the panels and group boxes visible and enabled again, undoing
            ' a previous blanked tick.
            GroupBox4.Enabled = True
            GroupBox8.Enabled = True
            GroupBox7.Enabled = True

            Label3.Visible = True
            Label5.Visible = True
            Label1.Visible = True
            Label2.Visible = True

            Panel2.Visible = True

            Panel3.Visible = True
        End If


        Try
            '==========刷新电压================
            Dim n As UInt16
            ' n counts cells in Panel2 enumeration order and serves as the bit index into the flag
            ' words. ReDim without Preserve clears VoltValues each tick, so values from cells that
            ' no longer exist are not kept. Its 65 slots are indexed by the 1-based cell Tag.
            n = 0
            ReDim VoltValues(64)

            Dim voltage As UserControl.cell
            Dim dat As UInt16
            ' The DirectCast requires Panel2 to hold only cell controls; any other control throws
            ' and sends the tick to the rebuild in the outer Catch.
            For Each voltage_key As Control In Me.Panel2.Controls
                voltage = DirectCast(voltage_key, cell)
                ' Tag is the 1-based cell number, so Tag 1 reads RealTimeData(voltOffset), Tag 2
                ' reads the next word, and so on.
                dat = RealTimeData(voltOffset + voltage.Tag - 1)
                voltage.CellVal = GetCellValue(dat) & " V"
                voltage.CellIndex = voltage.Tag & "#"
                ' The raw word is divided by 10000 for the text kept in VoltValues, e.g. 32570
                ' becomes "3.257". This is the copy used later for the deviation check.
                VoltValues(voltage.Tag) = Format(dat / 10000, "0.000")
                ' Each cell owns one bit: word n\16, bit n Mod 16. For example, n=18 uses word 1,
                ' bit 2. Words 0–3 select orange or green, which covers up to 64 cells.
                If ((RealTimeByteData(n \ 16) >> (n Mod 16)) And 1) Then
                    voltage.CellIndexBackColor = Color.Orange
                Else
                    voltage.CellIndexBackColor = Color.MediumSpringGreen
                End If
                ' The same bit in words 4–7 is checked second, so red overrides the orange/green
                ' choice.
                If ((RealTimeByteData(n \ 16 + 4) >> (n Mod 16)) And 1) Then
                    voltage.CellIndexBackColor = Color.Red
                End If
                n = n + 1
            Next
            '==============刷新电压================
            Dim i_Max_Volt As Int32
            ' The max is seeded from the first cell when its reading is valid (not the "++++" or
            ' "####" markers), otherwise from 0. The loop addresses cells by position and shows
            ' position+1 as the index. Labels therefore match only while the controls sit in Tag
            ' order.
            If Me.Panel2.Controls.Count > 0 Then
                If GetCellValue(RealTimeData(voltOffset + 0)) <> "++++" And GetCellValue(RealTimeData(voltOffset + 0)) <> "####" Then
                    maxVoltVal = GetCellValue(RealTimeData(voltOffset + 0))
                    Label38.Text = "1#"
                Else
                    maxVoltVal = 0
                End If
                For i_Max_Volt = 1 To Me.Panel2.Controls.Count - 1
                    If GetCellValue(RealTimeData(voltOffset + i_Max_Volt)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i_Max_Volt)) <> "####" Then
                        If GetCellValue(RealTimeData(voltOffset + i_Max_Volt)) > maxVoltVal Then
                            maxVoltVal = GetCellValue(RealTimeData(voltOffset + i_Max_Volt))
                            Label38.Text = i_Max_Volt + 1 & "#"
                        End If
                    End If
                Next
                Label33.Text = maxVoltVal
            End If


            Dim i_Min_Volt As Int32
            ' The min is seeded with 1000 when the first reading is invalid, so any valid reading
            ' replaces it. The shown index is again position+1.
            If Me.Panel2.Controls.Count > 0 Then
                If GetCellValue(RealTimeData(voltOffset + 0)) <> "++++" And GetCellValue(RealTimeData(voltOffset + 0)) <> "####" Then
                    minVoltVal = GetCellValue(RealTimeData(voltOffset + 0))
                    Label39.Text = "1#"
                Else
                    minVoltVal = 1000
                End If
                For i_Min_Volt = 1 To Me.Panel2.Controls.Count - 1
                    If GetCellValue(RealTimeData(voltOffset + i_Min_Volt)) <> "++++" And GetCellValue(RealTimeData(voltOffset + i_Min_Volt)) <> "####" Then
                        If GetCellValue(RealTimeData(voltOffset + i_Min_Volt)) < minVoltVal Then
                            minVoltVal = GetCellValue(RealTimeData(voltOffset + i_Min_Volt))
                            Label39.Text = i_Min_Volt + 1 & "#"
                        End If
                    End If
                Next
                Label34.Text = minVoltVal
            End If

            Dim maxVoltDiff As Double
            ' The spread is taken from the label texts just written, e.g. 3.412 − 3.287 gives
            ' 0.125.
            maxVoltDiff = Math.Round((CDbl(Label33.Text) - CDbl(Label34.Text)), 3)
            Label43.Text = maxVoltDiff


            Dim voltAvgSum As Double
            voltAvgSum = 0
            Dim voltelementCount As Int32
            voltelementCount = 0

            Dim voltAvg As Double
            Dim n_voltAvg As Int32
            ' Only valid readings enter the sum and count, so marker values never skew the
            ' average.
            For n_voltAvg = 0 To Me.Panel2.Controls.Count - 1
                If GetCellValue(RealTimeData(voltOffset + n_voltAvg)) <> "++++" And GetCellValue(RealTimeData(voltOffset + n_voltAvg)) <> "####" Then
                    voltAvgSum = voltAvgSum + GetCellValue(RealTimeData(voltOffset + n_voltAvg))
                    voltelementCount = voltelementCount + 1
                End If
            Next
            ' When no cell is valid this is 0 / 0, which gives NaN rather than an exception. The
            ' NaN check below shows the placeholder instead.
            voltAvg = voltAvgSum / voltelementCount
            Try
                ' The average is rounded to three decimals for display.
                avgVolt = Math.Round(voltAvg, 3)
                Label41.Text = avgVolt
                If Double.IsNaN(avgVolt) Then
                    Label41.Text = "---"
                End If
            Catch ex As Exception
                Label41.Text = "---"
            End Try


            Dim ioVoltD As Int32
            ' With CheckBox66 clear, each valid cell is compared with the pack minimum. For
            ' example, with min 3.200, a cell at 3.260 and OverallVD 0.05, the deviation is 0.060
            ' > 0.05, so the cell turns LightCoral. Cells within the limit keep the flag colour
            ' set above.
            If CheckBox66.Checked = False Then

                For ioVoltD = 0 To Me.Panel2.Controls.Count - 1
                    If GetCellValue(RealTimeData(voltOffset + ioVoltD)) <> "++++" And GetCellValue(RealTimeData(voltOffset + ioVoltD)) <> "####" Then
                        If Math.Round(Math.Abs(VoltValues(ioVoltD + 1) - minVoltVal), 3) > OverallVD Then
                            Dim voltage_IoVoltD_a As cell = DirectCast(Me.Panel2.Controls(ioVoltD), cell)
                            voltage_IoVoltD_a.CellIndexBackColor = Color.LightCoral
                        End If
                    End If
                Next
            End If

            ' With CheckBox66 set, the reference is CustomOverallVD instead of the measured
            ' minimum; the limit and the colouring are the same.
            If CheckBox66.Checked = True Then

                For ioVoltD = 0 To Me.Panel2.Controls.Count - 1
                    If GetCellValue(RealTimeData(voltOffset + ioVoltD)) <> "++++" And GetCellValue(RealTimeData(voltOffset + ioVoltD)) <> "####" Then

                        If Math.Round(Math.Abs(VoltValues(ioVoltD + 1) - CustomOverallVD), 3) > OverallVD Then
                            Dim voltage_IoVoltD_a As cell = DirectCast(Me.Panel2.Controls(ioVoltD), cell)
                            voltage_IoVoltD_a.CellIndexBackColor = Color.LightCoral
                        End If
                    End If
                Next
            End If


            ' Word 8 carries the two lamp bits: bit 0 drives PictureBoxFanState and bit 4 drives
            ' PictureBoxfanErr, each green when set and gray otherwise.
            If BitState(RealTimeByteData(8), 0) Then
                PictureBoxFanState.Image = My.Resources.Green_Ulight
            Else
                PictureBoxFanState.Image = My.Resources.Gray_ULight
            End If
            If BitState(RealTimeByteData(8), 4) Then
                PictureBoxfanErr.Image = My.Resources.Green_Ulight
            Else
                PictureBoxfanErr.Image = My.Resources.Gray_ULight
            End If

            ' The error condition is tested again here. If it holds, the temperature, info,
            ' checkbox and rebuild steps are all skipped for this tick.
            If ComData_Err = True Or Com_Err = True Or ContrMonitorName <> ContrConfigName Then
                Panel3.Visible = False
                GroupBox2.Visible = True
                Label115.Text = "- - -"
                Label6.Text = "- - -"
                Exit Sub
            Else
                '=================刷新温度================================
                Dim i1 As Int32
                Dim i2 As Int32
                ' totalSum is a shared member that is also reused for the voltage count during a
                ' rebuild, so it is recomputed as the sensor total before each use.
                totalSum = 0
                For Each count As Int32 In tempretureCounts
                    totalSum = totalSum + count
                Next

                ' Temperatures are packed two per word: the low byte feeds even control index 2*i
                ' and the high byte feeds 2*i+1. For example, word tempOffset+3 fills controls 6
                ' and 7. Sixteen words give at most 32 sensors, and indices at or beyond totalSum
                ' are skipped.
                For i1 = 0 To 15
                    If i1 * 2 < totalSum Then
                        Dim tem1 As cell = DirectCast(Me.Panel3.Controls(i1 * 2), cell)
                        tem1.CellVal = GetTempValue(RealTimeData(tempOffset + i1) And &HFF) & " ℃"
                        tem1.CellIndex = tem1.Tag & "#"
                    End If
                    If i1 * 2 + 1 < totalSum Then
                        Dim tem2 As cell = DirectCast(Me.Panel3.Controls(i1 * 2 + 1), cell)
                        tem2.CellVal = GetTempValue(RealTimeData(tempOffset + i1) >> 8) & " ℃"
                        tem2.CellIndex = tem2.Tag & "#"
                    End If
                Next
                '===========求电池温度最大最小压差=================================================================================
                totalSum = 0
                For Each count As Int32 In tempretureCounts
                    totalSum = totalSum + count
                Next

                ' The max is seeded with −1000 when the first reading is invalid, so any valid
                ' reading wins. Unlike voltage, the shown index comes from the control's Tag. The
                ' loop starts at word 0 again, which is harmless because the comparison is strict.
                If Me.Panel3.Controls.Count > 0 Then
                    If GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "####" Then
                        maxTempVal = GetTempValue(RealTimeData(tempOffset + 0) And &HFF)
                        Label48.Text = 1 & "#"
                    Else
                        maxTempVal = -1000
                    End If
                    For i2 = 0 To 15
                        If i2 * 2 < totalSum Then
                            Dim tem1 As cell = DirectCast(Me.Panel3.Controls(i2 * 2), cell)
                            If GetTempValue(RealTimeData(tempOffset + i2) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + i2) And &HFF) <> "####" Then
                                If GetTempValue(RealTimeData(tempOffset + i2) And &HFF) > maxTempVal Then
                                    maxTempVal = GetTempValue(RealTimeData(tempOffset + i2) And &HFF)
                                    tem1.CellIndex = tem1.Tag & "#"
                                    Label57.Text = maxTempVal
                                    Label48.Text = tem1.CellIndex
                                End If
                            End If
                        End If
                        If i2 * 2 + 1 < totalSum Then
                            Dim tem2 As cell = DirectCast(Me.Panel3.Controls(i2 * 2 + 1), cell)
                            If GetTempValue(RealTimeData(tempOffset + i2) >> 8) <> "++++" And GetTempValue(RealTimeData(tempOffset + i2) >> 8) <> "####" Then
                                If GetTempValue(RealTimeData(tempOffset + i2) >> 8) > maxTempVal Then
                                    maxTempVal = GetTempValue(RealTimeData(tempOffset + i2) >> 8)
                                    tem2.CellIndex = tem2.Tag & "#"
                                    Label57.Text = maxTempVal
                                    Label48.Text = tem2.CellIndex
                                End If
                            End If
                        End If
                    Next
                    Label57.Text = maxTempVal
                End If

                ' The min mirrors the max search, seeded with 1000 so any valid reading is lower.
                If Me.Panel3.Controls.Count > 0 Then
                    If GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + 0) And &HFF) <> "####" Then
                        minTempVal = GetTempValue(RealTimeData(tempOffset + 0) And &HFF)
                        Label49.Text = 1 & "#"
                    Else
                        minTempVal = 1000
                    End If
                    For i2 = 0 To 15
                        If i2 * 2 < totalSum Then
                            Dim tem1 As cell = DirectCast(Me.Panel3.Controls(i2 * 2), cell)
                            If GetTempValue(RealTimeData(tempOffset + i2) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + i2) And &HFF) <> "####" Then
                                If GetTempValue(RealTimeData(tempOffset + i2) And &HFF) < minTempVal Then
                                    minTempVal = GetTempValue(RealTimeData(tempOffset + i2) And &HFF)
                                    tem1.CellIndex = tem1.Tag & "#"
                                    Label56.Text = minTempVal
                                    Label49.Text = tem1.CellIndex
                                End If
                            End If
                        End If
                        If i2 * 2 + 1 < totalSum Then
                            Dim tem2 As cell = DirectCast(Me.Panel3.Controls(i2 * 2 + 1), cell)
                            If GetTempValue(RealTimeData(tempOffset + i2) >> 8) <> "++++" And GetTempValue(RealTimeData(tempOffset + i2) >> 8) <> "####" Then
                                If GetTempValue(RealTimeData(tempOffset + i2) >> 8) < minTempVal Then
                                    minTempVal = GetTempValue(RealTimeData(tempOffset + i2) >> 8)
                                    tem2.CellIndex = tem2.Tag & "#"
                                    Label56.Text = minTempVal
                                    Label49.Text = tem2.CellIndex
                                End If
                            End If
                        End If
                    Next
                    Label56.Text = minTempVal
                End If

                ' The spread is taken from the max and min label texts, e.g. 31 − 24 gives 7.
                If Label57.Text = "---" Or Label56.Text = "---" Then
                    Label52.Text = "---"
                Else
                    Label52.Text = CDbl(Label57.Text) - CDbl(Label56.Text)
                End If
                '==========================求电池温度平均值======================================
                Dim tempAvgSum As Double
                tempAvgSum = 0
                Dim tempelementCount As Int32
                tempelementCount = 0
                Dim tempAvg As Double

                Dim n_tempAvg2 As Int32
                For n_tempAvg2 = 0 To 15

                    ' AndAlso stops sensors beyond totalSum from being read, so only configured
                    ' and valid readings are averaged.
                    If n_tempAvg2 * 2 < totalSum AndAlso GetTempValue(RealTimeData(tempOffset + n_tempAvg2) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + n_tempAvg2) And &HFF) <> "####" Then
                        tempAvgSum = tempAvgSum + GetTempValue(RealTimeData(tempOffset + n_tempAvg2) And &HFF)
                        tempelementCount = tempelementCount + 1
                    End If
                    If n_tempAvg2 * 2 + 1 < totalSum AndAlso GetTempValue(RealTimeData(tempOffset + n_tempAvg2) >> 8) <> "++++" And GetTempValue(RealTimeData(tempOffset + n_tempAvg2) >> 8) <> "####" Then
                        tempAvgSum = tempAvgSum + GetTempValue(RealTimeData(tempOffset + n_tempAvg2) >> 8)
                        tempelementCount = tempelementCount + 1
                    End If
                Next
                tempAvg = tempAvgSum / tempelementCount
                ' The temperature average is rounded to two decimals. An empty count produces NaN
                ' and shows dashes, as the voltage average does.
                Try
                    avgTemp = Math.Round(tempAvg, 2)
                    Label55.Text = avgTemp
                    If Double.IsNaN(avgTemp) Then
                        Label55.Text = "---"
                    Else
                        Label55.Text = avgTemp
                    End If
                Catch ex As Exception
                    Label55.Text = "---"
                End Try

                Dim ioTemp As Int32
                ' With CheckBox67 clear, each valid sensor is compared with the minimum
                ' temperature. For example, with min 24, a reading of 31 and OverallTD 5, the
                ' deviation is 7 > 5, so the sensor turns LightCoral. Every in-range or invalid
                ' sensor is reset to DeepSkyBlue, so a highlight clears once the reading recovers.
                If CheckBox67.Checked = False Then
                    For ioTemp = 0 To 15

                        If ioTemp * 2 < totalSum AndAlso GetTempValue(RealTimeData(tempOffset + ioTemp) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + ioTemp) And &HFF) <> "####" Then
                            If Math.Abs(GetTempValue(RealTimeData(tempOffset + ioTemp) And &HFF) - minTempVal) > OverallTD Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp), cell)
                                temp.CellIndexBackColor = Color.LightCoral

                            Else
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        Else
                            If ioTemp * 2 < totalSum Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        End If

                        If ioTemp * 2 + 1 < totalSum AndAlso GetTempValue(RealTimeData(tempOffset + ioTemp) >> 8) <> "++++" And GetTempValue(RealTimeData(tempOffset + ioTemp) >> 8) <> "####" Then
                            If Math.Abs(GetTempValue(RealTimeData(tempOffset + ioTemp) >> 8) - minTempVal) > OverallTD Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp + 1), cell)
                                temp.CellIndexBackColor = Color.LightCoral
                            Else
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp + 1), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        Else
                            If ioTemp * 2 + 1 < totalSum Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp + 1), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        End If

                    Next
                End If

                ' With CheckBox67 set, the reference is CustomOverallTD; the reset to DeepSkyBlue
                ' works the same way.
                If CheckBox67.Checked = True Then

                    For ioTemp = 0 To 15
                        If ioTemp * 2 < totalSum AndAlso GetTempValue(RealTimeData(tempOffset + ioTemp) And &HFF) <> "++++" And GetTempValue(RealTimeData(tempOffset + ioTemp) And &HFF) <> "####" Then
                            If Math.Abs(GetTempValue(RealTimeData(tempOffset + ioTemp) And &HFF) - CustomOverallTD) > OverallTD Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp), cell)
                                temp.CellIndexBackColor = Color.LightCoral
                            Else
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        Else
                            If ioTemp * 2 < totalSum Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        End If

                        If ioTemp * 2 + 1 < totalSum AndAlso GetTempValue(RealTimeData(tempOffset + ioTemp) >> 8) <> "++++" And GetTempValue(RealTimeData(tempOffset + ioTemp) >> 8) <> "####" Then
                            If Math.Abs(GetTempValue(RealTimeData(tempOffset + ioTemp) >> 8) - CustomOverallTD) > OverallTD Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp + 1), cell)
                                temp.CellIndexBackColor = Color.LightCoral
                            Else
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp + 1), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        Else
                            If ioTemp * 2 + 1 < totalSum Then
                                Dim temp As cell = DirectCast(Me.Panel3.Controls(2 * ioTemp + 1), cell)
                                temp.CellIndexBackColor = Color.DeepSkyBlue
                            End If
                        End If

                    Next
                End If

                ' Word 50 holds two more temperature readings, one in its low byte and one in its
                ' high byte.
                Label115.Text = GetTempValue(RealTimeData(50) And &HFF)
                Label8.Text = GetTempValue(RealTimeData(50) >> 8)
                Label75.Text = ContrMonitorName
                Label66.Text = ContrMonitorSofVersion
                Label59.Text = ContrMonitorSofVersionDate
                Label58.Text = ContrMonitorHardVersion
                Label54.Text = "20" & ContrMonitorHardVersionDate
            End If

            Dim boxIndex As Int32
            ' RealTimeData(51) gives how many checkboxes apply. For example, 10 enables boxes 0–9,
            ' and boxes from 10 onward are disabled and unchecked. A count larger than the array
            ' throws IndexOutOfRangeException, which ends in the outer Catch.
            For boxIndex = 0 To RealTimeData(51) - 1
                If checkBoxs1_64(boxIndex).Enabled = False Then
                    checkBoxs1_64(boxIndex).Enabled = True
                End If
            Next

            For boxIndex = RealTimeData(51) To checkBoxs1_64.Length - 1
                checkBoxs1_64(boxIndex).Enabled = False
                checkBoxs1_64(boxIndex).Checked = False
            Next

            ' Config entries 17+18 must equal the voltage cell count and 21+22 the temperature
            ' cell count. Either mismatch sets refFirst to request a rebuild.
            If (CType((BigConfig_BMUConfig.ConfigList(17).ModValue + BigConfig_BMUConfig.ConfigList(18).ModValue), UInt16)) <> Me.Panel2.Controls.Count Then
                refFirst = True
            ElseIf (CType((BigConfig_BMUConfig.ConfigList(21).ModValue + BigConfig_BMUConfig.ConfigList(22).ModValue), UInt16)) <> Me.Panel3.Controls.Count Then
                refFirst = True
            End If

            ' The rebuild runs only while entry 17 is nonzero; otherwise refFirst stays set and
            ' the rebuild waits. The NumericUpDown assignments throw if a value lies outside the
            ' control's Minimum/Maximum. The panels are cleared before the group counts are
            ' recreated from the controls. refFirst is reset afterwards, so the rebuild happens
            ' once per mismatch.
            If refFirst = True And Not CType(BigConfig_BMUConfig.ConfigList(17).ModValue, UInt16) = 0 Then
                NumericUpDown1.Value = CType(BigConfig_BMUConfig.ConfigList(17).ModValue, UInt16)
                NumericUpDown2.Value = CType(BigConfig_BMUConfig.ConfigList(18).ModValue, UInt16)
                NumericUpDown5.Value = CType(BigConfig_BMUConfig.ConfigList(21).ModValue, UInt16)
                NumericUpDown6.Value = CType(BigConfig_BMUConfig.ConfigList(22).ModValue, UInt16)

                groupCounts(0) = CType((NumericUpDown1.Value), Int32)
                groupCounts(1) = CType((NumericUpDown2.Value), Int32)
                ClearPanel()
                totalSum = 0
                For Each cnt As Int32 In groupCounts
                    totalSum = totalSum + cnt
                Next
                CreateCells(groupCounts, totalSum)

                tempretureCounts(0) = NumericUpDown5.Value
                tempretureCounts(1) = NumericUpDown6.Value
                ClearTemp()
                totalSum = 0

                For Each cnt As Int32 In tempretureCounts
                    totalSum = totalSum + cnt
                Next
                CreateTempreture(tempretureCounts, totalSum)

                refFirst = False

            End If

            ' Config entries 17–24 are shown as stored, without conversion.
            Label95.Text = BigConfig_BMUConfig.ConfigList(17).ModValue
            Label22.Text = BigConfig_BMUConfig.ConfigList(18).ModValue
            Label21.Text = BigConfig_BMUConfig.ConfigList(19).ModValue
            Label23.Text = BigConfig_BMUConfig.ConfigList(20).ModValue
            Label24.Text = BigConfig_BMUConfig.ConfigList(21).ModValue
            Label26.Text = BigConfig_BMUConfig.ConfigList(22).ModValue
            Label25.Text = BigConfig_BMUConfig.ConfigList(23).ModValue
            Label27.Text = BigConfig_BMUConfig.ConfigList(24).ModValue
        Catch ex As Exception
            ' Any exception in the main body forces the same rebuild unconditionally, ignoring
            ' refFirst and entry 17. The config labels here go through a UInt16 conversion.
            Try
                NumericUpDown1.Value = CType(BigConfig_BMUConfig.ConfigList(17).ModValue, UInt16)
                NumericUpDown2.Value = CType(BigConfig_BMUConfig.ConfigList(18).ModValue, UInt16)
                NumericUpDown5.Value = CType(BigConfig_BMUConfig.ConfigList(21).ModValue, UInt16)
                NumericUpDown6.Value = CType(BigConfig_BMUConfig.ConfigList(22).ModValue, UInt16)

                groupCounts(0) = CType((NumericUpDown1.Value), Int32)
                groupCounts(1) = CType((NumericUpDown2.Value), Int32)
                ClearPanel()
                totalSum = 0
                For Each cnt As Int32 In groupCounts
                    totalSum = totalSum + cnt
                Next
                CreateCells(groupCounts, totalSum)

                tempretureCounts(0) = NumericUpDown5.Value
                tempretureCounts(1) = NumericUpDown6.Value
                ClearTemp()
                totalSum = 0

                For Each cnt As Int32 In tempretureCounts
                    totalSum = totalSum + cnt
                Next
                CreateTempreture(tempretureCounts, totalSum)
                Label95.Text = CType(BigConfig_BMUConfig.ConfigList(17).ModValue, UInt16)
                Label22.Text = CType(BigConfig_BMUConfig.ConfigList(18).ModValue, UInt16)
                Label21.Text = CType(BigConfig_BMUConfig.ConfigList(19).ModValue, UInt16)
                Label23.Text = CType(BigConfig_BMUConfig.ConfigList(20).ModValue, UInt16)
                Label24.Text = CType(BigConfig_BMUConfig.ConfigList(21).ModValue, UInt16)
                Label26.Text = CType(BigConfig_BMUConfig.ConfigList(22).ModValue, UInt16)
                Label25.Text = CType(BigConfig_BMUConfig.ConfigList(23).ModValue, UInt16)
                Label27.Text = CType(BigConfig_BMUConfig.ConfigList(24).ModValue, UInt16)
                Exit Try
            Catch ex1 As Exception
                Exit Try
            End Try
        End Try
    End Sub

End Class
