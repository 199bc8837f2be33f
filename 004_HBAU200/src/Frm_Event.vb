Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' Event log screen: the buttons raise ComCmd.ReadEventLog / ClrEventLog, and the cycle calls
''' UI_ReadLog or ClearDatagridView once the log has been read or cleared.
''' </summary>
Public Class Frm_Event
    Inherits Form

    ''' <summary>
    ''' AllowUserToAddRows False keeps the blank new row out of Rows, so Rows.Count in UI_ReadLog
    ''' equals the number of records shown.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents BtnRead As New Button With {.Width = 120}
    Friend WithEvents BtnClear As New Button With {.Width = 120}

    ''' <summary>
    ''' The three arrays are index-aligned: entries 0-4 are the column headers and 5-6 are the
    ''' button captions, so all three must change together.
    ''' </summary>
    Private Shared ReadOnly Str_C() As String = {"序号", "事件类型", "事件", "日期", "时间", "读取历史记录", "清除历史记录"}
    Private Shared ReadOnly Str_TW() As String = {"序號", "事件類型", "事件", "日期", "時間", "讀取歷史記錄", "清除歷史記錄"}
    Private Shared ReadOnly Str_E() As String = {"No.", "Event Type", "Event", "Date", "Time", "Read History", "Clear History"}

    Public Sub New()
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        bar.Controls.AddRange({BtnRead, BtnClear})
        ' The Fill grid is added before the Top bar, so the bar is docked first and the grid fills
        ' only the space below it.
        Controls.Add(DataGridView1)
        Controls.Add(bar)
        For i As Integer = 0 To 4
            DataGridView1.Columns.Add("C" & i, SharedFun.GetLanString(i, Str_C, Str_TW, Str_E))
        Next
        BtnRead.Text = SharedFun.GetLanString(5, Str_C, Str_TW, Str_E)
        BtnClear.Text = SharedFun.GetLanString(6, Str_C, Str_TW, Str_E)
        UI_ReadLog()
    End Sub

    Private Sub BtnRead_Click(sender As Object, e As EventArgs) Handles BtnRead.Click
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        ComCmd.ClrEventLog = True
    End Sub

    ''' <summary>Shows EventRecord; may be called from the polling thread.</summary>
    Public Sub UI_ReadLog()
        ' Invoke is synchronous, so the polling thread waits until the UI thread has rebuilt the
        ' grid. The Return keeps the calling thread from touching the grid itself.
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf UI_ReadLog))
            Return
        End If
        ' Rows are cleared before the Nothing check, so a missing EventRecord leaves an empty grid
        ' rather than stale rows.
        DataGridView1.Rows.Clear()
        If EventRecord Is Nothing Then Return
        For Each r In EventRecord
            ' Records with no EventType are skipped, and numbering uses the current row count, so
            ' numbers stay consecutive: if only records 1 and 3 are valid, they show as 1 and 2.
            If r.EventType IsNot Nothing Then DataGridView1.Rows.Add(DataGridView1.Rows.Count + 1, r.EventType, r.EventItem, r.EventDate, r.EventTime)
        Next
    End Sub

    Public Sub ClearDatagridView()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf ClearDatagridView))
            Return
        End If
        DataGridView1.Rows.Clear()
    End Sub
End Class
