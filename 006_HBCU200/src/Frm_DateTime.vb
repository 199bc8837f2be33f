Imports NorleNix
Imports NorleNix.SharedFun

''' <summary>
''' 日期/时间及累计数据: the module clock and the accumulated values of the live data (RealTimeData,
''' offsets Monitor), and setting the module clock to the PC time (registers 61 + 年..秒, written by the
''' step machine's calibration write, WriteJZData, with the password check).
''' </summary>
Public Class Frm_DateTime
    Inherits Form

    ''' <summary>
    ''' Values(0) is the clock, Values(1..4) are the accumulated charge/discharge capacity and
    ''' energy, and Values(5) is the average cycle count. Captions come from texts 0..5 of the
    ''' DateTime table.
    ''' </summary>
    Private ReadOnly Values(5) As Label
    Private WithEvents Timer1 As New Timer With {.Interval = 1000}

    Public Sub New()
        Dim panel As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
        For i As Integer = 0 To 5
            panel.Controls.Add(New Label With {.Text = T(i), .AutoSize = True})
            Values(i) = New Label With {.AutoSize = True}
            panel.Controls.Add(Values(i))
        Next
        ' The button caption is text 6 of the same table, so the table needs at least seven
        ' entries.
        Dim btn As New Button With {.Text = T(6), .AutoSize = True}
        AddHandler btn.Click, AddressOf PCTime_Click
        panel.Controls.Add(btn)
        Controls.Add(panel)
    End Sub

    Private Function T(ByVal i As Integer) As String
        Return GetLanString(i, DateTime_C, DateTime_TW, DateTime_E)
    End Function

    Private Sub Frm_DateTime_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Setting this flag makes the step machine fill RealTimeData, which the timer then shows.
        ' Closing the form clears it again.
        Common.ComCmd.RMonitorConfig = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_DateTime_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.RMonitorConfig = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim d = RealTimeData
        Values(0).Text = "20" & Format(d(Monitor.年), "00") & "-" & Format(d(Monitor.月), "00") & "-" & Format(d(Monitor.日), "00") & " " &
            Format(d(Monitor.时), "00") & ":" & Format(d(Monitor.分), "00") & ":" & Format(d(Monitor.秒), "00")
        ' CU16toU32 takes the H word first. The result is in tenths, the same as L32 on the live
        ' data screen.
        Values(1).Text = Format(CU16toU32(d(Monitor.累计充电容量H), d(Monitor.累计充电容量L)) / 10, "0.0")
        Values(2).Text = Format(CU16toU32(d(Monitor.累计放电容量H), d(Monitor.累计放电容量L)) / 10, "0.0")
        Values(3).Text = Format(CU16toU32(d(Monitor.累计充电电能H), d(Monitor.累计充电电能L)) / 10, "0.0")
        Values(4).Text = Format(CU16toU32(d(Monitor.累计放电电能H), d(Monitor.累计放电电能L)) / 10, "0.0")
        Values(5).Text = d(Monitor.电池簇平均循环次数)
    End Sub

    ''' <summary>Queues year (two digits), month, day, weekday, hour, minute, second; 65535 entries are skipped.</summary>
    Private Sub PCTime_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A nonzero WriteJZData means an earlier calibration write is still queued. The click is
        ' then ignored, so the pending buffer is not overwritten.
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        Dim n = Now
        For i As Integer = 0 To UBound(JZDataBuf)
            ' Every entry starts at 65535, so the entries after the seven time values are skipped
            ' by the write.
            JZDataBuf(i) = 65535
        Next
        ' Only the last two digits of the year are sent, and DayOfWeek counts Sunday as 0.
        Dim v() As Integer = {n.Year Mod 100, n.Month, n.Day, n.DayOfWeek, n.Hour, n.Minute, n.Second}
        For i As Integer = 0 To 6
            JZDataBuf(i) = v(i)
        Next
        ' The nonzero start address is what queues the write. The buffer is written starting at
        ' the 年 register of the live data.
        Common.ComCmd.WriteJZData = Addr_Monitor + Monitor.年
    End Sub
End Class
