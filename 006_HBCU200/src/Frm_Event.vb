Imports NorleNix
Imports NorleNix.SharedFun

''' <summary>
''' 历史记录: the event log read by the step machine (Mod_Event.ReadEventlogF/FV1 into EventRecord, then
''' UI_ReadLog) and cleared (ClearEvent, then ClearDatagridView).
''' </summary>
Public Class Frm_Event
    Inherits Form

    Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Private ReadOnly BtnRead As New Button With {.AutoSize = True}
    Private ReadOnly BtnClear As New Button With {.AutoSize = True}

    Public Sub New()
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        bar.Controls.AddRange({BtnRead, BtnClear})
        Controls.Add(Grid)
        Controls.Add(bar)
        Dim fields = GetType(Mod_Event._EventRecord).GetFields()
        ' The loop runs to fields.Length inclusive, giving one column more than there are fields.
        ' Column 0 is the row number and columns 1..n hold the fields in the order they are added
        ' in UI_ReadLog.
        For i As Integer = 0 To fields.Length
            Grid.Columns.Add("C" & i, GetLanString(i, EventCol_C, EventCol_TW, EventCol_E))
        Next
        ' The two button captions follow the column captions in the same EventCol table, at n + 1
        ' and n + 2.
        BtnRead.Text = GetLanString(fields.Length + 1, EventCol_C, EventCol_TW, EventCol_E)
        BtnClear.Text = GetLanString(fields.Length + 2, EventCol_C, EventCol_TW, EventCol_E)
        ' The click only raises the flag. The step machine then reads the log and calls
        ' UI_ReadLog.
        AddHandler BtnRead.Click, Sub() Common.ComCmd.ReadEventLog = True
        AddHandler BtnClear.Click, AddressOf BtnClear_Click
        ' Reopening the screen shows the records from the last read without reading again.
        If Mod_Event.EventRecord IsNot Nothing Then UI_ReadLog()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only OK raises the clear flag; Cancel leaves the log alone.
        If MsgBox(Info(ParaSet_HBCU200.info_Text.确定删除吗), MsgBoxStyle.OkCancel, Info(ParaSet_HBCU200.info_Text.提示)) = MsgBoxResult.Ok Then
            Common.ComCmd.ClrEventLog = True
        End If
    End Sub

    ''' <summary>Shows EventRecord; after a read that found no records it holds one empty element.</summary>
    Public Sub UI_ReadLog()
        ClearDatagridView()
        Dim fields = GetType(Mod_Event._EventRecord).GetFields()
        For Each r In Mod_Event.EventRecord
            ' Elements without an EventTime are skipped, such as the one empty element left by a
            ' read that found no records.
            If r.EventTime Is Nothing Then Continue For
            ' Row numbers start at 1 and count only the rows actually shown, so skipped elements
            ' leave no gap.
            Dim values As New List(Of Object) From {Grid.Rows.Count + 1}
            values.AddRange(fields.Select(Function(f) f.GetValue(r)))
            Grid.Rows.Add(values.ToArray())
        Next
    End Sub

    Public Sub ClearDatagridView()
        Grid.Rows.Clear()
    End Sub
End Class
