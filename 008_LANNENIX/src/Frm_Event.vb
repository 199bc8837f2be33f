Imports NorleNix.Common

''' <summary>
''' History screen: reads the event log (ComCmd.ReadEventLog, WorkMain step 7 then UI_ReadLog) and
''' clears it (ComCmd.ClrEventLog, step 8 then ClearDatagridView). One column per Mod_Event._EventRecord field.
''' </summary>
Public Class Frm_Event
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three arrays share indexes: 0 and 1 are the button captions, 2 to 4 the headers of the
    ''' first three grid columns.
    ''' </summary>
    Private Shared ReadOnly Text_C() As String = {"读取记录", "清除记录", "事件类型", "事件", "时间"}
    Private Shared ReadOnly Text_TW() As String = {"讀取記錄", "清除記錄", "事件類型", "事件", "時間"}
    Private Shared ReadOnly Text_E() As String = {"Read", "Clear", "Event Type", "Event", "Time"}

    Friend WithEvents BtnRead As New Button
    Friend WithEvents BtnClear As New Button
    Friend DataGridView1 As New DataGridView

    Public Sub New()
        Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        BtnRead.Text = GetDisplayStr(Text_C, Text_TW, Text_E, 0)
        BtnClear.Text = GetDisplayStr(Text_C, Text_TW, Text_E, 1)
        Bar.Controls.AddRange({BtnRead, BtnClear})
        DataGridView1.Dock = DockStyle.Fill
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Size = New Size(900, 500)
        ' One column per public field of the record type, named after the field; UI_ReadLog fills
        ' cells from the same GetFields call, so values line up with columns.
        For Each f In GetType(Mod_Event._EventRecord).GetFields()
            DataGridView1.Columns.Add(f.Name, f.Name)
        Next
        ' Only the first three columns get translated headers, so the record needs at least three
        ' fields; later columns keep the field name.
        For i As Integer = 0 To 2
            DataGridView1.Columns(i).HeaderText = GetDisplayStr(Text_C, Text_TW, Text_E, i + 2)
        Next
        ' Adding the grid before the bar lets the top-docked bar claim its strip first and the
        ' grid fill what remains.
        Controls.Add(DataGridView1)
        Controls.Add(Bar)
    End Sub

    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClear.Click
        ComCmd.ClrEventLog = True
    End Sub

    ''' <summary>Shows Mod_Event.EventRecord, one row per record.</summary>
    Public Sub UI_ReadLog()
        ' Clearing first makes a repeated read replace the rows instead of appending; with no
        ' records the grid stays empty.
        ClearDatagridView()
        If Mod_Event.EventRecord Is Nothing Then Exit Sub
        Dim fields = GetType(Mod_Event._EventRecord).GetFields()
        For Each r In Mod_Event.EventRecord
            DataGridView1.Rows.Add(Array.ConvertAll(fields, Function(f) f.GetValue(r)))
        Next
    End Sub

    Public Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
    End Sub
End Class
