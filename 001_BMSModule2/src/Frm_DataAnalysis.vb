Imports NorleNix.SharedFun

' 第二种记录（Mod_MoreEvent，30000 起）：读出事件列表，选中一条后读出其 60 组采样；清除后 WorkMain_880 调用 ClearLog_Handler。
Public Class Frm_DataAnalysis
    Inherits Form

    Friend WithEvents ButtonRead As New Button With {.Bounds = New Rectangle(5, 5, 110, 28)}
    Friend WithEvents ButtonClear As New Button With {.Bounds = New Rectangle(125, 5, 110, 28)}
    ''' <summary>
    ''' Full-row single selection lets a double-click pick exactly one event. Its row index is used
    ''' directly as an index into MoreEventRecord_Big.
    ''' </summary>
    Friend WithEvents ListGrid As New DataGridView With {.Bounds = New Rectangle(5, 40, 330, 520), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    ''' <summary>
    ''' Columns are No., one per Display_Item_C entry, then S1 and S2 status. ShowSmall adds values
    ''' by position, so Display_Item_C must list its 13 measurements in the order ShowSmall passes
    ''' them.
    ''' </summary>
    Friend DataGrid As New DataGridView With {.Bounds = New Rectangle(340, 40, 900, 520), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}

    ''' <summary>
    ''' Entries 0–1 are button captions, 2–4 the list headers and 5–6 the status headers. The three
    ''' language arrays must stay in step by index.
    ''' </summary>
    Private Shared ReadOnly Head_C() As String = {"读取记录", "清除记录", "事件", "日期", "时间", "S1 状态", "S2 状态"}
    Private Shared ReadOnly Head_TW() As String = {"讀取記錄", "清除記錄", "事件", "日期", "時間", "S1 狀態", "S2 狀態"}
    Private Shared ReadOnly Head_E() As String = {"Read Log", "Clear Log", "Event", "Date", "Time", "S1 Status", "S2 Status"}

    Public Sub New()
        ClientSize = New Size(1245, 565)
        Controls.AddRange(New Control() {ButtonRead, ButtonClear, ListGrid, DataGrid})
        ButtonRead.Text = GetLanString(0, Head_C, Head_TW, Head_E)
        ButtonClear.Text = GetLanString(1, Head_C, Head_TW, Head_E)
        For i = 2 To 4
            ListGrid.Columns.Add("C" & i, GetLanString(i, Head_C, Head_TW, Head_E))
        Next
        DataGrid.Columns.Add("No", "No.")
        For Each s In Display_Item_C
            DataGrid.Columns.Add(s, s)
        Next
        DataGrid.Columns.Add("S1", GetLanString(5, Head_C, Head_TW, Head_E))
        DataGrid.Columns.Add("S2", GetLanString(6, Head_C, Head_TW, Head_E))
        ' Both events are shared, so FormClosed removes the handlers. Without that, a closed form
        ' would still be called on the next read.
        AddHandler Mod_MoreEvent.ReadMoreOverEvent_Big, AddressOf ShowBig
        AddHandler WorkMain_880.ReadMoreOverEvent_Small, AddressOf ShowSmall
    End Sub

    Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Mod_MoreEvent.ReadMoreOverEvent_Big, AddressOf ShowBig
        RemoveHandler WorkMain_880.ReadMoreOverEvent_Small, AddressOf ShowSmall
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRead.Click
        ' This only sets a request flag. The list appears when ReadMoreOverEvent_Big calls
        ' ShowBig.
        NorleNix.Common.ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear.Click
        ShowPassWordInPutClearHistory()
        If MsgBox(Info(info_Text.清除历史记录提示), MsgBoxStyle.OkCancel, Info(info_Text.提示)) = MsgBoxResult.Ok Then
            NorleNix.Common.ComCmd.ClrMoreEventLog = True
        End If
    End Sub

    '双击一条事件，读其采样数据
    Private Sub ListGrid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles ListGrid.CellDoubleClick
        ' RowIndex is -1 when a header is double-clicked.
        If e.RowIndex < 0 Then Return
        selectID = e.RowIndex
        ' The sample address is set before the request flag, so the flag always refers to the
        ' event just chosen.
        MoreEventRecord_SmallAddr = MoreEventRecord_Big(selectID).MoreEvent_SmallAddr
        NorleNix.Common.ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Private Sub ShowBig()
        ' Both grids are cleared first, so a new list replaces the old one and no sample table
        ' from an earlier selection stays beside it. A Nothing list leaves both grids empty.
        ClearLog_Handler()
        If MoreEventRecord_Big Is Nothing Then Return
        For Each r In MoreEventRecord_Big
            ListGrid.Rows.Add(r.EventType, r.EventDate, r.EventTime)
        Next
    End Sub

    Private Sub ShowSmall()
        DataGrid.Rows.Clear()
        ' Rows are numbered from 1. An empty sample array leaves the grid cleared.
        For i = 0 To MoreEventRecord_Small.Length - 1
            With MoreEventRecord_Small(i)
                DataGrid.Rows.Add(i + 1, .VA1, .VB1, .VC1, .VA2, .VB2, .VC2, .IA, .IB, .IC, .频率1, .频率2, .功率因数, .功率, .S1电压情况, .S2电压情况)
            End With
        Next
    End Sub

    Public Sub ClearLog_Handler()
        ListGrid.Rows.Clear()
        DataGrid.Rows.Clear()
    End Sub
End Class
