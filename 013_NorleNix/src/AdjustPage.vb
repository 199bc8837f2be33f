''' <summary>
''' 数据校准, the plainest calibration screen, for the parts whose step machine reads the calibration words
''' on ComCmd.ReadJZData into the part's JZCSData (then JZCSFlag) and writes the part's JZDataBuf on
''' ComCmd.WriteJZData = base address (65535 entries are not written): one box per word.
''' </summary>
Public Class AdjustPage
    Inherits Form

    Private ReadOnly Boxes() As NumericUpDown
    Private ReadOnly JZCSData() As UShort
    Private ReadOnly JZDataBuf() As Long
    Private ReadOnly Addr As UInt32
    Private WithEvents Timer1 As New Timer With {.Interval = 300}

    ''' <summary>names: one per word from addr on; read, buf: the part's JZCSData and JZDataBuf; writeText: the write button's text.</summary>
    Public Sub New(ByVal names() As String, ByVal read() As UShort, ByVal buf() As Long, ByVal addr As UInt32, ByVal writeText As String)
        JZCSData = read : JZDataBuf = buf : Me.Addr = addr
        Dim rows As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown}
        Dim btn As New Button With {.Text = writeText, .AutoSize = True}
        AddHandler btn.Click, AddressOf Write_Click
        rows.Controls.Add(btn)
        Boxes = names.Select(Function(n) AddRow(rows, n)).ToArray()
        Controls.Add(rows)
    End Sub

    ''' <summary>One row: a label and a box for a raw register value.</summary>
    Public Shared Function AddRow(ByVal panel As Control, ByVal name As String) As NumericUpDown
        Dim row As New Panel With {.Size = New Size(360, 26)}
        row.Controls.Add(New Label With {.Text = name, .Location = New Point(3, 5), .Size = New Size(240, 18)})
        Dim box As New NumericUpDown With {.Maximum = 65535, .Location = New Point(248, 2), .Width = 100}
        row.Controls.Add(box)
        panel.Controls.Add(row)
        Return box
    End Function

    Private Sub AdjustPage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Common.JZCSFlag = False
        Common.ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub AdjustPage_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.ReadJZData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If Not Common.JZCSFlag Then Exit Sub
        Common.JZCSFlag = False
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
        Common.ComCmd.WriteJZData = Addr
    End Sub
End Class
