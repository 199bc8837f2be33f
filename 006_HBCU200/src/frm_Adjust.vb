Imports NorleNix
Imports NorleNix.SharedFun

''' <summary>
''' 数据校准: the 21 calibration words at Addr_CompanyJZ (names CompanyJZ), read by the step machine
''' (ComCmd.ReadJZData into JZCSData, JZCSFlag) and written from JZDataBuf (ComCmd.WriteJZData = base
''' address; 65535 entries are not written).
''' </summary>
Public Class frm_Adjust
    Inherits Form

    Private ReadOnly Boxes(CompanyJZ.总数 - 1) As NumericUpDown
    Private WithEvents Timer1 As New Timer With {.Interval = 300}

    Public Sub New()
        Dim rows As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown}
        Dim btn As New Button With {.Text = GetLanString(7, DateTime_C, DateTime_TW, DateTime_E), .AutoSize = True}
        AddHandler btn.Click, AddressOf Write_Click
        rows.Controls.Add(btn)
        For i As Integer = 0 To CompanyJZ.总数 - 1
            Boxes(i) = ConfigPage.AddRow(rows, [Enum].GetName(GetType(CompanyJZ), i))
        Next
        Controls.Add(rows)
    End Sub

    Private Sub frm_Adjust_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        JZCSFlag = False
        Common.ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub frm_Adjust_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.ReadJZData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If Not JZCSFlag Then Exit Sub
        JZCSFlag = False
        Common.ComCmd.ReadJZData = False
        For i As Integer = 0 To Boxes.Length - 1
            Boxes(i).Value = JZCSData(i)
        Next
    End Sub

    ''' <summary>Only the values changed since the read are written.</summary>
    Private Sub Write_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        For i As Integer = 0 To Boxes.Length - 1
            JZDataBuf(i) = IIf(Boxes(i).Value = JZCSData(i), 65535, Boxes(i).Value)
        Next
        Common.ComCmd.WriteJZData = Addr_CompanyJZ
    End Sub
End Class
