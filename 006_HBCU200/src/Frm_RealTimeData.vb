' Records timed snapshots of the shared real-time data into a grid, puts the newest row on top,
' and can export the rows to CSV or clear them. Button1 sets the shared flags and starts Timer1.
' Timer1 waits for RealTimeDataFirstOkFlag, which is set outside this form, then creates a
' threading timer. That timer calls InsertData every NumericUpDown1 seconds, and InsertData posts
' ChangeUI to the UI thread to build one row. Recording stops through Button4, through closing the
' form, or when ChangeUI sees RealTimeDataFlag cleared or ComData_Err set, and isSaved decides
' whether closing offers an export.
Imports System.Threading

Public Class Frm_RealTimeData

    ''' <summary>
    ''' Background timer that drives sampling. It is created anew on each start and halted with
    ''' Change(-1, -1) rather than disposed.
    ''' </summary>
    Dim dataTimer As System.Threading.Timer
    ''' <summary>
    ''' Disables End, Export and Delete until a recording has run. Makes every column unsortable so
    ''' the inserted newest-first order is kept, and gives each column the same fill weight.
    ''' </summary>
    Private Sub Frm_RealTimeData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Linguister indexes columns 0 to 33, so the designer grid must already have at least 34
        ' columns here.
        Linguister()
        Button4.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        For Each Column As DataGridViewColumn In DataGridView1.Columns
            Column.SortMode = DataGridViewColumnSortMode.NotSortable
            Column.FillWeight = 5
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Start is ignored while the shared communication error flag is set.
        If NorleNix.Common.ComData_Err = True Then
            Exit Sub
        End If

        ' Clears the first-ok flag so Timer1 waits for a fresh signal from outside this form
        ' before any sampling begins.
        RealTimeDataFirstOkFlag = False
        RealTimeDataFlag = True
        NumericUpDown1.Enabled = False
        Button1.Enabled = False
        Button4.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Label1.Text = "开始记录"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Label1.Text = "開始記錄"
        Else
            Label1.Text = "Start Record"
        End If
        ' A new recording counts as unsaved, so closing the form will offer to export it.
        isSaved = False
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 only polls. It does nothing until the first valid data has arrived.
        If RealTimeDataFirstOkFlag = False Then
            Exit Sub
        End If
        ' Disabling Timer1 before creating dataTimer ensures that only one threading timer is
        ' created per start.
        Timer1.Enabled = False
        ' A due time of 0 fires the first sample at once, and the period is in milliseconds. For
        ' example, an interval of 2 gives 2000 ms.
        dataTimer = New System.Threading.Timer(New TimerCallback(AddressOf InsertData), Nothing, 0, CLng(NumericUpDown1.Value * 1000))
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so it must not touch controls directly.
    ''' </summary>
    Private Sub InsertData(ByVal state As Object)
        '修复线程不安全操作
        Try
            ' BeginInvoke queues ChangeUI on the UI thread and returns without waiting. Any
            ' exception from posting, such as after the form's handle is gone, is discarded so the
            ' timer thread carries on.
            BeginInvoke(New MethodInvoker(AddressOf ChangeUI))

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds one grid row from the shared RealTimeData words. When the segment layout changes, it
    ''' first resizes and relabels the per-cell and per-temperature columns.
    ''' </summary>
    Private Sub ChangeUI()
        Try
            Dim Line As System.Windows.Forms.DataGridViewRow

            ' This stop check runs on the UI thread at each tick. No Exit follows it, so the
            ' current tick still appends a row.
            If (RealTimeDataFlag = False) Or (NorleNix.Common.ComData_Err = True) Then
                ' -1 for both due time and period is Timeout.Infinite, which suspends further
                ' callbacks.
                If dataTimer IsNot Nothing Then dataTimer.Change(-1, -1) '停止记录
                NumericUpDown1.Enabled = True
                Button1.Enabled = True
                Button4.Enabled = False
                Button2.Enabled = True
                Button3.Enabled = True
                If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                    Label1.Text = "停止记录"
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
                    Label1.Text = "停止記錄"
                Else
                    Label1.Text = "End Record"
                End If
            End If
            ' Totals of cell and temperature readings summed over all 15 segments. They decide how
            ' many dynamic columns follow the 34 fixed ones.
            Dim BmuCellNumTotal As UInt16 = 0
            Dim BmuTempNumTotal As UInt16 = 0

            For i As Integer = 0 To 14   '电芯段数
                ' Each word from RealTimeData(68) to RealTimeData(82) packs two counts: the high
                ' byte is the cell count and the low byte is the sensor count. For example, &H0C08
                ' gives 12 cells and 8 sensors. Only indexes 0 to 14 of the 32-element arrays are
                ' filled.
                bmuCellNum(i) = (RealTimeData(68 + i) And &HFF00) >> 8  '设置电芯段数
                bmuTempNum(i) = RealTimeData(68 + i) And &HFF   '设置传感器段数
                BmuCellNumTotal += bmuCellNum(i)
                BmuTempNumTotal += bmuTempNum(i)
            Next

            ' Clamping to ReadVTMaxCount keeps the column count and the value loops below within
            ' that limit.
            If BmuCellNumTotal > ReadVTMaxCount Then BmuCellNumTotal = ReadVTMaxCount
            If BmuTempNumTotal > ReadVTMaxCount Then BmuTempNumTotal = ReadVTMaxCount


            '设置表格显示列数
            If DataGridView1.ColumnCount <> 34 + BmuCellNumTotal + BmuTempNumTotal Then
                DataGridView1.ColumnCount = 34 + BmuCellNumTotal
                For Each Column As DataGridViewColumn In DataGridView1.Columns
                    Column.SortMode = DataGridViewColumnSortMode.NotSortable
                    Column.FillWeight = 5
                Next

                DataGridView1.ColumnCount = 34 + BmuCellNumTotal + BmuTempNumTotal
                For Each Column As DataGridViewColumn In DataGridView1.Columns
                    Column.SortMode = DataGridViewColumnSortMode.NotSortable
                    Column.FillWeight = 5
                Next

                ' Dynamic columns start right after the 34 fixed columns (indexes 0 to 33), with
                ' all cell columns first and then all temperature columns.
                Dim colIndex As Integer = 34
                Dim cout As Integer = 0

                For i As Integer = 0 To 14  '电芯段数设置
                    If bmuCellNum(i) > 0 Then
                        For j As Integer = 0 To bmuCellNum(i) - 1
                            ' cout caps the headers at ReadVTMaxCount. Exit For leaves only the
                            ' inner loop, so each later segment exits again at once, and colIndex
                            ' never passes the clamped column count.
                            If cout >= Define_HBCU200.ReadVTMaxCount Then Exit For
                            ' Headers read "#segment-position". For example, two cells in the
                            ' first segment produce "#1-1(V)" and "#1-2(V)".
                            DataGridView1.Columns(colIndex).HeaderText = "#" & (i + 1) & "-" & (j + 1) & "(V)"
                            colIndex += 1
                            cout += 1
                        Next
                    End If
                Next

                ' The counter is reset so temperatures get their own cap, matching the separate
                ' clamp on BmuTempNumTotal.
                cout = 0
                For i As Integer = 0 To 14  '电芯段数设置
                    If bmuTempNum(i) > 0 Then
                        For j As Integer = 0 To bmuTempNum(i) - 1
                            If cout >= Define_HBCU200.ReadVTMaxCount Then Exit For
                            DataGridView1.Columns(colIndex).HeaderText = "#" & (i + 1) & "-" & (j + 1) & "(°C)"
                            colIndex += 1
                            cout += 1
                        Next
                    End If
                Next
            End If

            Line = New System.Windows.Forms.DataGridViewRow
            ' The cells are added in the same order as the headers set by Linguister. Column 0
            ' holds the running serial number, which is Index + 1.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Index + 1})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")})
            ' Tenths scaling with one decimal: a raw 5123 becomes "512.3". Column 3 passes its
            ' word through Cint16 before scaling.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(0) / 10, "0.0")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(NorleNix.SharedFun.Cint16(Define_HBCU200.RealTimeData(2)) / 10, "0.0")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(1) / 10, "0.0")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(5) / 10, "0.0")})
            ' The SOE column is always written as 0.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Define_HBCU200.RealTimeData(14)})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Define_HBCU200.RealTimeData(8)})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Define_HBCU200.RealTimeData(9)})
            ' Insulation readings use three bands. 50000 and above shows ">= 50MΩ". From 1000 up,
            ' the value is divided by 1000 with two decimals, so 2500 becomes "2.50MΩ". Below
            ' 1000, the raw number is shown with kΩ, so 850 becomes "850kΩ".
            If Define_HBCU200.RealTimeData(17) >= 50000 Then
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = ">= 50MΩ"})
            ElseIf Define_HBCU200.RealTimeData(17) >= 1000 Then
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(17) / 1000, "0.00") & "MΩ"})
            Else
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = (Define_HBCU200.RealTimeData(17)) & "kΩ"})
            End If

            If Define_HBCU200.RealTimeData(18) >= 50000 Then
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = ">= 50MΩ"})
            ElseIf Define_HBCU200.RealTimeData(18) >= 1000 Then
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(18) / 1000, "0.00") & "MΩ"})
            Else
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = (Define_HBCU200.RealTimeData(18)) & "kΩ"})
            End If
            ' The P+ voltage column is always written as 0.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            ' Cell voltage fields are in units of 1/10000 with three decimals: 32567 becomes
            ' "3.257".
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(19) / 10000, "0.000")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(20) / 10000, "0.000")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(10) / 10000, "0.000")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(23) / 10000, "0.000")})
            ' Location words split into two bytes: &H0305 becomes "BMU3-5".
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = "BMU" & Format(((Define_HBCU200.RealTimeData(25) And &HFF00) >> 8), "0") & "-" &
                                                                        Format((Define_HBCU200.RealTimeData(25) And &HFF), "0")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = "BMU" & Format(((Define_HBCU200.RealTimeData(26) And &HFF00) >> 8), "0") & "-" &
                                                                        Format((Define_HBCU200.RealTimeData(26) And &HFF), "0")})
            ' The temperature fields are passed through Cint16 and shown without further scaling.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Common_HBCU200.Cint16(Define_HBCU200.RealTimeData(21))})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Common_HBCU200.Cint16(Define_HBCU200.RealTimeData(22))})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Common_HBCU200.Cint16(Define_HBCU200.RealTimeData(11))})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Common_HBCU200.Cint16(Define_HBCU200.RealTimeData(24))})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = "BMU" & Format(((Define_HBCU200.RealTimeData(27) And &HFF00) >> 8), "0") & "-" &
                                                                        Format((Define_HBCU200.RealTimeData(27) And &HFF), "0")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = "BMU" & Format(((Define_HBCU200.RealTimeData(28) And &HFF00) >> 8), "0") & "-" &
                                                                        Format((Define_HBCU200.RealTimeData(28) And &HFF), "0")})

            ' Seven constant zeros fill columns 25 to 31, from Temp. 1 through the connector
            ' temperature number.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = 0})

            ' Column 32 takes RealTimeData(16) and column 33 takes RealTimeData(15), both scaled
            ' by tenths.
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(16) / 10, "0.0")})
            Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Format(Define_HBCU200.RealTimeData(15) / 10, "0.0")})

            ' BmuCellData is read as one flat sequence across segments, in the same order as the
            ' generated cell headers. Its length must be at least BmuCellNumTotal.
            For i As Integer = 0 To BmuCellNumTotal - 1
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = GetCellValue(BmuCellData(i))})
            Next

            For i As Integer = 0 To BmuTempNumTotal - 1
                Line.Cells.Add(New DataGridViewTextBoxCell() With {.Value = GetTempValue(BmuTempData(i))})
            Next
            ' Inserting at row 0 keeps the newest sample on top, so the CSV export is also newest
            ' first.
            DataGridView1.Rows.Insert(0, Line)
            Index += 1
            ' The grid holds at most 60000 rows, and each new row beyond that drops the oldest one
            ' from the bottom.
            If DataGridView1.Rows.Count > 60000 Then
                DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 1)
            End If
        Catch ex As Exception
            ' Any failure while building the row stops recording the same way as the End button,
            ' then shows the shared error text.
            Button4_Click(Nothing, Nothing)
            MsgBox(Common_HBCU200.Info(ParaSet_HBCU200.info_Text.错误), MsgBoxStyle.Information, Common_HBCU200.Info(ParaSet_HBCU200.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Stops recording and restores the idle controls. isSaved is left alone, so the rows recorded
    ''' so far still count as unsaved.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        RealTimeDataFlag = False
        NumericUpDown1.Enabled = True
        ' The timer is suspended rather than disposed. A callback already queued may still run
        ' ChangeUI, which then sees the cleared flag.
        If dataTimer IsNot Nothing Then dataTimer.Change(-1, -1) '停止记录
        Button1.Enabled = True
        Button4.Enabled = False
        Button2.Enabled = True
        Button3.Enabled = True
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Label1.Text = "停止记录"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Label1.Text = "停止記錄"
        Else
            Label1.Text = "End Record"
        End If

    End Sub

    ''' <summary>
    ''' Export refuses an empty grid with a message. SaveFile errors are shown as the raw exception
    ''' text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If DataGridView1.RowCount < 1 Then
                MsgBox(Common_HBCU200.Info(ParaSet_HBCU200.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_HBCU200.Info(ParaSet_HBCU200.info_Text.提示))
                Exit Sub
            End If
            SaveFile()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form, button and fixed-column texts for the chosen language. Any value other than
    ''' the two Chinese options falls through to English. The dynamic column headers are set later
    ''' in ChangeUI.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then  '中文
            Text = "实时数据"
            GroupBox18.Text = "实时数据"
            Label1.Text = "状态"
            Label2.Text = "记录周期"
            With DataGridView1
                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "时间"
                .Columns(2).HeaderText = "电池簇总电压(V)"
                .Columns(3).HeaderText = "电流(A)"
                .Columns(4).HeaderText = "SOC(%)"
                .Columns(5).HeaderText = "SOH(%)"
                .Columns(6).HeaderText = "SOE(%)"
                .Columns(7).HeaderText = "电池簇循环次数"
                .Columns(8).HeaderText = "在线电芯总数"
                .Columns(9).HeaderText = "在线温感总数"
                .Columns(10).HeaderText = "正极绝缘电阻"
                .Columns(11).HeaderText = "负极绝缘电阻"
                .Columns(12).HeaderText = "P+电压(V)"
                .Columns(13).HeaderText = "单体最高电压(V)"
                .Columns(14).HeaderText = "单体最低电压(V)"
                .Columns(15).HeaderText = "电池平均电压(V)"
                .Columns(16).HeaderText = "单体电压差(V)"
                .Columns(17).HeaderText = "单体最高电压电池编号"
                .Columns(18).HeaderText = "单体最低电压电池编号"
                .Columns(19).HeaderText = "单体最高温度(℃)"
                .Columns(20).HeaderText = "单体最低温度(℃)"
                .Columns(21).HeaderText = "平均温度(℃)"
                .Columns(22).HeaderText = "单体温度差(℃)"
                .Columns(23).HeaderText = "单体最高温度传感器编号"
                .Columns(24).HeaderText = "单体最低温度传感器编号"
                .Columns(25).HeaderText = "温度1(℃)"
                .Columns(26).HeaderText = "温度2(℃)"
                .Columns(27).HeaderText = "温度3(℃)"
                .Columns(28).HeaderText = "温度4(℃)"
                .Columns(29).HeaderText = "供电电压(V)"
                .Columns(30).HeaderText = "高压连接器最高温度(℃)"
                .Columns(31).HeaderText = "高压连接器最高温度编号"
                .Columns(32).HeaderText = "最大充电电流(A)"
                .Columns(33).HeaderText = "最大放电电流(A)"
            End With
            Button1.Text = "开始"
            Button4.Text = "结束"
            Button2.Text = "导出到CSV"
            Button3.Text = "删除"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then '繁体
            Me.Text = "實時數據"
            GroupBox18.Text = "實時數據"
            Label1.Text = "狀態"
            Label2.Text = "記錄周期"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "時間"
                .Columns(2).HeaderText = "電池簇總電壓(V)"
                .Columns(3).HeaderText = "電流(A)"
                .Columns(4).HeaderText = "SOC(%)"
                .Columns(5).HeaderText = "SOH(%)"
                .Columns(6).HeaderText = "SOE(%)"
                .Columns(7).HeaderText = "電池簇循環次數"
                .Columns(8).HeaderText = "在線電芯總數"
                .Columns(9).HeaderText = "在線溫感總數"
                .Columns(10).HeaderText = "正極絕緣電阻"
                .Columns(11).HeaderText = "負極絕緣電阻"
                .Columns(12).HeaderText = "P+電壓(V)"
                .Columns(13).HeaderText = "單體最高電壓(V)"
                .Columns(14).HeaderText = "單體最低電壓(V)"
                .Columns(15).HeaderText = "電池平均電壓(V)"
                .Columns(16).HeaderText = "單體電壓差(V)"
                .Columns(17).HeaderText = "單體最高電壓電池編號"
                .Columns(18).HeaderText = "單體最低電壓電池編號"
                .Columns(19).HeaderText = "單體最高溫度(℃)"
                .Columns(20).HeaderText = "單體最低溫度(℃)"
                .Columns(21).HeaderText = "平均溫度(℃)"
                .Columns(22).HeaderText = "單體溫度差(℃)"
                .Columns(23).HeaderText = "單體最高溫度傳感器編號"
                .Columns(24).HeaderText = "單體最低溫度傳感器編號"
                .Columns(25).HeaderText = "溫度1(℃)"
                .Columns(26).HeaderText = "溫度2(℃)"
                .Columns(27).HeaderText = "溫度3(℃)"
                .Columns(28).HeaderText = "溫度4(℃)"
                .Columns(29).HeaderText = "供電電壓(V)"
                .Columns(30).HeaderText = "高壓連接器最高溫度(℃)"
                .Columns(31).HeaderText = "高壓連接器最高溫度編號"
                .Columns(32).HeaderText = "最大充電電流(A)"
                .Columns(33).HeaderText = "最大放電電流(A)"
            End With
            Button1.Text = "開始"
            Button4.Text = "結束"
            Button2.Text = "導出到CSV"
            Button3.Text = "刪除"
        Else '英文
            Me.Text = "ReadTime Data"
            GroupBox18.Text = "ReadTime Data"
            Label1.Text = "Status"
            Label2.Text = "Recording interval"
            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Time"
                .Columns(2).HeaderText = "Voltage(V)"
                .Columns(3).HeaderText = "Current(A)"
                .Columns(4).HeaderText = "SOC(%)"
                .Columns(5).HeaderText = "SOH(%)"
                .Columns(6).HeaderText = "SOE(%)"
                .Columns(7).HeaderText = "Cycles"
                .Columns(8).HeaderText = "Online Cells"
                .Columns(9).HeaderText = "Online Temp. Sensors"
                .Columns(10).HeaderText = "P Insulation Res."
                .Columns(11).HeaderText = "N Insulation Res."
                .Columns(12).HeaderText = "P+ Voltage"
                .Columns(13).HeaderText = "Max Volt.(V)"
                .Columns(14).HeaderText = "Min Volt.(V)"
                .Columns(15).HeaderText = "Average Cell Volt.(V)"
                .Columns(16).HeaderText = "Volt. diff.(V)"
                .Columns(17).HeaderText = "Max Volt. Num"
                .Columns(18).HeaderText = "Min Volt. Num"
                .Columns(19).HeaderText = "Max Temp.(℃)"
                .Columns(20).HeaderText = "Min Temp.(℃)"
                .Columns(21).HeaderText = "Average Temp.(℃)"
                .Columns(22).HeaderText = "Temp. diff."
                .Columns(23).HeaderText = "Max Temp. Num"
                .Columns(24).HeaderText = "Min Temp. Num"
                .Columns(25).HeaderText = "Temp. 1(℃)"
                .Columns(26).HeaderText = "Temp. 2(℃)"
                .Columns(27).HeaderText = "Temp. 3(℃)"
                .Columns(28).HeaderText = "Temp. 4(℃)"
                .Columns(29).HeaderText = "Supply Volt.(V)"
                .Columns(30).HeaderText = "Con Max Temp.(℃)"
                .Columns(31).HeaderText = "Con Max Temp. Num"
                .Columns(32).HeaderText = "Max Charge Cur.(A)"
                .Columns(33).HeaderText = "Max Discharge Cur.(A)"
            End With
            Button1.Text = "Start"
            Button4.Text = "End"
            Button2.Text = "To CSV"
            Button3.Text = "Delete"
        End If
    End Sub


    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

    End Sub

    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown

    End Sub

    ''' <summary>
    ''' True only after a successful SaveFile. Starting a new recording resets it.
    ''' </summary>
    Dim isSaved As Boolean = False
    ''' <summary>
    ''' Always halts sampling first, so no callback fills the grid during the save prompt. Cancel in
    ''' the prompt skips the export but does not stop the form from closing.
    ''' </summary>
    Private Sub Frm_RealTimeData_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            RealTimeDataFlag = False
            If dataTimer IsNot Nothing Then dataTimer.Change(-1, -1)
            ' An empty grid closes without any prompt.
            If DataGridView1.RowCount < 1 Then Exit Sub
            If isSaved = False Then
                Dim result As MsgBoxResult
                result = MsgBox(Common_HBCU200.Info(ParaSet_HBCU200.info_Text.是否保存), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common_HBCU200.Info(ParaSet_HBCU200.info_Text.提示))
                If result = MsgBoxResult.Ok Then
                    SaveFile()
                End If
            End If
        Catch ex As Exception
            ' On any error the recording flag is cleared and the form still closes.
            RealTimeDataFlag = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns the marker "++++" for &amp;H7FFF, and otherwise the Cint16 result converted to text.
    ''' </summary>
    Private Function GetTempValue1(ByVal value As UInt16) As String
        If value = &H7FFF Then
            Return "++++"
        Else
            Return NorleNix.SharedFun.Cint16(value)
        End If
    End Function

    ''' <summary>
    ''' The two sentinel words become the markers "++++" and "####". Any other value is in units of
    ''' 1/10000 with four decimals, so 33125 becomes "3.3125".
    ''' </summary>
    Private Function GetCellValue(ByVal value As UInt16) As String
        If value = &HFFFF Then
            Return "++++"
        ElseIf value = &HFFFE Then
            Return "####"
        Else
            Return Format(value / 10000, "0.0000")
        End If

    End Function

    ''' <summary>
    ''' The sentinels &amp;H7FFF and &amp;H7FFE become "++++" and "####". Any other value goes
    ''' through Cint16 and is formatted as a whole number.
    ''' </summary>
    Private Function GetTempValue(ByVal value As UInt16) As String
        If value = &H7FFF Then
            Return "++++"
        ElseIf value = &H7FFE Then
            Return "####"
        Else
            Return Format(NorleNix.SharedFun.Cint16(value), "0")
        End If
    End Function

    ''' <summary>
    ''' After confirmation, removes every row and restarts the serial numbering at 1. isSaved is not
    ''' changed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim result As MsgBoxResult = MsgBox(Common_HBCU200.Info(ParaSet_HBCU200.info_Text.确定删除吗), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common_HBCU200.Info(ParaSet_HBCU200.info_Text.提示))
        If result = MsgBoxResult.Ok Then
            DataGridView1.Rows.Clear()
            Index = 0
        End If

    End Sub

    ''' <summary>
    ''' Count of rows added since the last clear. It supplies the serial number for the next row.
    ''' </summary>
    Dim Index As Integer = 0

    Private bmuCellNum(31) As UInt16 'bmu每段电芯数
    Private bmuTempNum(31) As UInt16 'bmu每段传感器数

    ''' <summary>
    ''' Writes the visible grid to a CSV file chosen by the user. If the dialog is cancelled,
    ''' nothing is written and isSaved stays false.
    ''' </summary>
    Private Sub SaveFile()
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim Path As String
        SaveFileDialog1.FileName = "Event " & Format(Now, "yyyyMMddHHmmss").ToString
        SaveFileDialog1.Filter = "File(.CSV)|*.CSV"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Path = SaveFileDialog1.FileName
        ' Overwrites any existing file and uses the system default encoding so that the Chinese
        ' headers keep their code page.
        Using sw As New IO.StreamWriter(Path, False, System.Text.Encoding.Default)
            Dim i, j As Integer
            Dim str, value As String
            str = ""
            ' The header line contains only visible columns, each followed by a comma, so every
            ' line ends with a trailing comma.
            For i = 0 To DataGridView1.Columns.Count - 1    '先写入列标题
                If DataGridView1.Columns(i).Visible = False Then Continue For
                str &= DataGridView1.Columns(i).HeaderText & ","
            Next
            sw.WriteLine(str)
            '再写入表内容
            Dim SaveContext As New Text.StringBuilder
            For i = 0 To DataGridView1.Rows.Count - 1
                str = ""
                For j = 0 To DataGridView1.Columns.Count - 1
                    ' Visibility is checked per cell, which takes both the row and the column into
                    ' account, so hidden data is skipped in the same way as in the header line.
                    If DataGridView1.Item(j, i).Visible = False Then Continue For

                    Try
                        ' A cell with no Value throws on ToString, and the Catch turns it into an
                        ' empty field.
                        value = DataGridView1.Item(j, i).Value.ToString.Trim
                    Catch ex As Exception
                        value = ""
                    End Try
                    ' Any value containing "++" is normalised to exactly "++++" in the file.
                    If value.Contains("++") Then
                        str = str & "++++" & ","
                    Else
                        str = str & value & ","
                    End If
                Next
                SaveContext.AppendLine(str)
            Next
            ' All rows are built in memory and written in one call, then isSaved is set before the
            ' success message.
            sw.WriteLine(SaveContext.ToString)
            isSaved = True
            MsgBox(Common_HBCU200.Info(ParaSet_HBCU200.info_Text.文件保存成功), MsgBoxStyle.Information, Common_HBCU200.Info(ParaSet_HBCU200.info_Text.提示))
        End Using
    End Sub
End Class
