Imports NorleNix.SharedFun

' 历史记录：读取/清除事件记录（Mod_Event）。WorkMain_880 读完调用 UI_ReadLog，清除后调用 ClearDatagridView。
Public Class Frm_Event
    Inherits Form

    Friend WithEvents ButtonRead As New Button With {.Bounds = New Rectangle(5, 5, 110, 28)}
    Friend WithEvents ButtonClear As New Button With {.Bounds = New Rectangle(125, 5, 110, 28)}
    ''' <summary>
    ''' The grid holds 18 columns, Head_C entries 2 to 19, one for each value UI_ReadLog adds per
    ''' record, in the same order.
    ''' </summary>
    Friend DataGridView1 As New DataGridView With {.Bounds = New Rectangle(5, 40, 1000, 520), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}

    ''' <summary>
    ''' Indexes 0–1 caption the buttons and 2 onward name the grid columns. The three arrays must
    ''' keep the same length and order, because the column loop runs over Head_C.Length.
    ''' </summary>
    Private Shared ReadOnly Head_C() As String = {"读取记录", "清除记录", "类型", "事件", "时间", "S1 UA", "S1 UB", "S1 UC", "S2 UA", "S2 UB", "S2 UC", "IA", "IB", "IC", "S1 频率", "S2 频率", "功率因数", "kW", "S1 状态", "S2 状态"}
    Private Shared ReadOnly Head_TW() As String = {"讀取記錄", "清除記錄", "類型", "事件", "時間", "S1 UA", "S1 UB", "S1 UC", "S2 UA", "S2 UB", "S2 UC", "IA", "IB", "IC", "S1 頻率", "S2 頻率", "功率因數", "kW", "S1 狀態", "S2 狀態"}
    Private Shared ReadOnly Head_E() As String = {"Read Log", "Clear Log", "Type", "Event", "Time", "S1 UA", "S1 UB", "S1 UC", "S2 UA", "S2 UB", "S2 UC", "IA", "IB", "IC", "S1 Freq.", "S2 Freq.", "PF", "kW", "S1 Status", "S2 Status"}

    Public Sub New()
        ClientSize = New Size(1010, 565)
        Controls.AddRange(New Control() {ButtonRead, ButtonClear, DataGridView1})
        ButtonRead.Text = GetLanString(0, Head_C, Head_TW, Head_E)
        ButtonClear.Text = GetLanString(1, Head_C, Head_TW, Head_E)
        For i = 2 To Head_C.Length - 1
            DataGridView1.Columns.Add("C" & i, GetLanString(i, Head_C, Head_TW, Head_E))
        Next
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Load shows whatever Mod_Event.EventRecord already holds without asking the device, so
        ' reopening the page shows the last read.
        UI_ReadLog()
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRead.Click
        ' This only sets the request flag. The grid is refilled when UI_ReadLog runs after the
        ' read.
        NorleNix.Common.ComCmd.ReadEventLog = True
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear.Click
        ShowPassWordInPutClearHistory()
        If MsgBox(Info(info_Text.清除历史记录提示), MsgBoxStyle.OkCancel, Info(info_Text.提示)) = MsgBoxResult.Ok Then
            NorleNix.Common.ComCmd.ClrEventLog = True
        End If
    End Sub

    Public Sub UI_ReadLog()
        ' Rows are cleared first, so a re-read replaces rather than appends. An empty device log
        ' gives one blank record from ReadEventlogF, so the grid shows one empty row.
        DataGridView1.Rows.Clear()
        If Mod_Event.EventRecord Is Nothing Then Return
        For Each r In Mod_Event.EventRecord
            DataGridView1.Rows.Add(r.EventType, r.EventItem, r.EventTime, r.VA1, r.VB1, r.VC1, r.VA2, r.VB2, r.VC2, r.IA, r.IB, r.IC, r.Frequency1, r.Frequency2, r.PF, r.kW, r.VoltStatus1, r.VoltStatus2)
        Next
    End Sub

    Public Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
    End Sub
End Class
