Imports NorleNix
Imports NorleNix.SharedFun

''' <summary>
''' BMU数据: the cells and temperatures of each BMU. The step machine reads BmuCellData, BmuTempData and
''' CellBalance (balancing bits, cell n at bit n Mod 16 of word n \ 16) while ComCmd.RdetailData is set;
''' RealTimeData(68..82) gives each BMU's counts (high byte cells, low byte temperatures), in order.
''' </summary>
Public Class FrmBmuDetail
    Inherits Form

    Private ReadOnly Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    Private ReadOnly Cells As New List(Of UserControl.cell)
    Private ReadOnly Temps As New List(Of UserControl.cell)
    Private Counts As String = ""
    Private WithEvents Timer1 As New Timer With {.Interval = 1000}

    Public Sub New()
        Controls.Add(Panel)
    End Sub

    Private Sub FrmBmuDetail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Common.ComCmd.RMonitorConfig = True
        Common.ComCmd.RdetailData = True
        Timer1.Enabled = True
    End Sub

    Private Sub FrmBmuDetail_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.RdetailData = False
        Common.ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>One box per BMU, made again when the counts change.</summary>
    Private Sub Build()
        Panel.Controls.Clear()
        Cells.Clear()
        Temps.Clear()
        For b As Integer = 0 To 14
            Dim nc As Integer = RealTimeData(Monitor.BMU1电芯个数与温感个数 + b) >> 8
            Dim nt As Integer = RealTimeData(Monitor.BMU1电芯个数与温感个数 + b) And &HFF
            If nc + nt = 0 Then Continue For
            Dim box As New GroupBox With {.Text = "BMU" & (b + 1), .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
            Dim flow As New FlowLayoutPanel With {.Location = New Point(3, 18), .AutoSize = True, .MaximumSize = New Size(900, 0)}
            For i As Integer = 1 To nc + nt
                Dim c As New UserControl.cell With {.CellIndex = IIf(i <= nc, "V" & i, "T" & (i - nc))}
                If i <= nc Then Cells.Add(c) Else Temps.Add(c)
                flow.Controls.Add(c)
            Next
            box.Controls.Add(flow)
            Panel.Controls.Add(box)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim now As String = String.Join(",", Enumerable.Range(Monitor.BMU1电芯个数与温感个数, 15).Select(Function(i) RealTimeData(i)))
        If now <> Counts Then
            Counts = now
            Build()
        End If
        For i As Integer = 0 To Math.Min(Cells.Count, BmuCellData.Length) - 1
            Cells(i).CellVal = Format(BmuCellData(i) / 10000, "0.000")
            Cells(i).CellValBackColor = IIf(BitUshortN(CellBalance(i \ 16), i Mod 16), Color.Yellow, Color.White)
        Next
        For i As Integer = 0 To Math.Min(Temps.Count, BmuTempData.Length) - 1
            Temps(i).CellVal = GetMonitorValue(BmuTempData(i)) & "°C"
        Next
    End Sub
End Class
