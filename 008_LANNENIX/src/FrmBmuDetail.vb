' Shows a live detail view for one battery module, chosen by the form's Tag. It displays cell
' voltages, cell temperatures, balancing and communication-fault flags, and connector temperatures
' with an output LED and an input switch. Loading the form raises the ComCmd request flags, and
' closing it clears them. A timer refreshes the view from shared arrays. On each tick it finds
' where this module's data starts in the flat cell and temperature arrays by adding up the counts
' of all earlier modules. Cell controls are rebuilt only when this module's count changes;
' otherwise they are updated in place.
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports UserControl

Public Class FrmBmuDetail
    ''此窗体用于查看BMU各路信息

    Dim bmuCellNum(31) As UInt16     '每块电池检测路数(可能并不等于配置值)
    Dim bmuTempNum(31) As UInt16     '每块电池检测路数(包括电芯温度和连接器温度)
    Dim voltOffset, tempOffset, conTempOffset As UInt16  '电芯电压|电芯温度-双字节|连接器温度(单字节)偏移量
    ''' <summary>
    ''' Zero-based module position taken from Tag; used both for the offset sums and for the
    ''' per-module bit tests.
    ''' </summary>
    Dim Index As Integer                 '序号
    Private cell_volt_list As New List(Of cell)
    Private cell_temp_list As New List(Of cell)
    ''' <summary>
    ''' Blink phase for the communication-fail label, flipped once per tick.
    ''' </summary>
    Dim flag As Boolean

    ''' <summary>
    ''' Clears the same two flags that Load sets, so the detail requests stop once the view is gone.
    ''' </summary>
    Private Sub FrmBmuDetail_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
        ComCmd.RdetailData = False
    End Sub

    Private Sub FrmBmuDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.RMonitorConfig = True
        ComCmd.RdetailData = True '实时数据和实时监测数据定时采集
        ComCmd.OnCommunicationSet = False '通信参数未设置
        ComCmd.times = 0
        ' Val returns 0 for a non-numeric Tag, so the first module is then shown.
        Index = Val(Tag)
        '根据语言选择设置
        Linguister()
        Timer1.Enabled = True
        ' Calling the handler directly fills the form at once instead of waiting one timer
        ' interval.
        Timer1_Tick(sender, e)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' On any communication error, or when the monitor and config names differ, the view is
        ' blanked with placeholders and the tick returns before any data is read.
        If ComData_Err Or Com_Err Or ContrMonitorName <> ContrConfigName Then
            Label3.Visible = False
            Label5.Visible = False
            FlowLayoutPanel1.Visible = False
            FlowLayoutPanel2.Visible = False
            GroupBox2.Visible = True
            GroupBox14.Enabled = True
            Label115.Text = "- - -"
            Label6.Text = "- - -"
            PictureBoxOut1.Image = My.Resources.LED_Gray
            PictureBoxIn1.Image = My.Resources.开关_断
            Label2.Visible = False
            Return
        Else
            Label3.Visible = True
            Label5.Visible = True
            FlowLayoutPanel1.Visible = True
            FlowLayoutPanel2.Visible = True
            ' While the fail label is shown, its colours swap on each tick, so it blinks at the
            ' timer rate.
            If Label2.Visible Then
                If flag Then
                    Label2.BackColor = Color.Red
                    Label2.ForeColor = Color.White
                    flag = False
                Else
                    Label2.BackColor = Me.BackColor
                    Label2.ForeColor = Color.Red
                    flag = True
                End If
            End If
        End If

        For i As Integer = 0 To 31
            ' The high byte of each word holds the module's cell count and the low byte its
            ' temperature count; for example, &H1008 gives 16 cells and 8 temperatures.
            bmuCellNum(i) = (RealTimeData(111 + i) And &HFF00) >> 8
            bmuTempNum(i) = RealTimeData(111 + i) And &HFF
        Next


        ' Fault bits are packed 16 modules to a word from word 55; module 18 reads bit 2 of word
        ' 56.
        If ((RealTimeByteData(55 + Index \ 16) >> (Index Mod 16)) And 1) <> 0 Then
            Label2.Visible = True
        Else
            Label2.Visible = False
        End If
        '获取偏移量
        voltOffset = 0
        tempOffset = 0
        conTempOffset = 0
        For i As Integer = 0 To Index - 1
            voltOffset += bmuCellNum(i)
            tempOffset += bmuTempNum(i)
            conTempOffset += 2
        Next

        '绘制电芯电压
        If bmuCellNum(Index) <> FlowLayoutPanel1.Controls.Count Then
            FlowLayoutPanel1.Controls.Clear()
            cell_volt_list.Clear()
            For i As Integer = 1 To bmuCellNum(Index)
                Dim c As New cell
                c.CellIndex = i
                c.CellIndexBackColor = Color.MediumSpringGreen
                c.CellIndexForeColor = Color.Black
                c.Size = New Size(71, 42)
                c.CellVal = "3.212V"

                c.CellValBackColor = Color.White
                c.CellValForeColor = Color.MediumBlue
                cell_volt_list.Add(c)
            Next
            FlowLayoutPanel1.Controls.AddRange(cell_volt_list.ToArray)
        End If

        For i As Integer = 0 To cell_volt_list.Count - 1
            ' Positions at or beyond 500 are hidden rather than read, so reads stay below that
            ' index.
            If voltOffset + i >= 500 Then
                cell_volt_list(i).Visible = False
            Else
                cell_volt_list(i).Visible = True
                cell_volt_list(i).CellVal = GetCellValue(BmuCellData(voltOffset + i))
                cell_volt_list(i).CellIndex = CStr(i + 1) & "#"
                ' Balancing bits run one per cell across all modules from word 15; absolute cell
                ' 33 is bit 1 of word 17. Orange marks balancing, matching the legend in Label5.
                If ((RealTimeByteData(15 + (voltOffset + i) \ 16) >> ((voltOffset + i) Mod 16)) And 1) <> 0 Then
                    cell_volt_list(i).CellIndexBackColor = Color.Orange
                Else
                    cell_volt_list(i).CellIndexBackColor = Color.MediumSpringGreen
                End If
            End If
        Next
        ' Same rebuild-on-count-change scheme as the voltage panel, using the temperature count.
        If bmuTempNum(Index) <> FlowLayoutPanel2.Controls.Count Then
            FlowLayoutPanel2.Controls.Clear()
            cell_temp_list.Clear()
            For i As Integer = 1 To bmuTempNum(Index)
                Dim c As New cell
                c.CellIndex = i
                c.CellIndexBackColor = Color.LightSkyBlue
                c.CellIndexForeColor = Color.Black
                c.Size = New Size(71, 42)
                c.CellVal = "25°C"
                c.CellValBackColor = Color.White
                c.CellValForeColor = Color.MediumBlue
                cell_temp_list.Add(c)
            Next
            FlowLayoutPanel2.Controls.AddRange(cell_temp_list.ToArray)
        End If
        For i As Integer = 0 To cell_temp_list.Count - 1
            If tempOffset + i >= 500 Then
                cell_temp_list(i).Visible = False
            Else
                cell_temp_list(i).Visible = True
                cell_temp_list(i).CellVal = GetTempValue(BmuTempData(tempOffset + i))
                cell_temp_list(i).CellIndex = CStr(i + 1) & "#"
            End If
        Next
        ' The connector and I/O group is shown only when RealTimeData(105) equals 1.
        If RealTimeData(105) = 1 Then
            GroupBox2.Visible = True
            GroupBox14.Enabled = True
            Label115.Text = GetTempValue(BmuConTempData(conTempOffset))
            Label6.Text = GetTempValue(BmuConTempData(conTempOffset + 1))
            ' Output bits start at word 47 and input bits at word 51, with the same
            ' 16-modules-per-word layout as the fault bits.
            If ((RealTimeByteData(47 + Index \ 16) >> (Index Mod 16)) And 1) <> 0 Then
                PictureBoxOut1.Image = My.Resources.LED亮
            Else
                PictureBoxOut1.Image = My.Resources.LED_Gray
            End If
            If ((RealTimeByteData(51 + Index \ 16) >> (Index Mod 16)) And 1) <> 0 Then
                PictureBoxIn1.Image = My.Resources.开关_合
            Else
                PictureBoxIn1.Image = My.Resources.开关_断
            End If
        Else
            GroupBox2.Visible = False
        End If
    End Sub

    Private Function GetCellValue(ByVal value As UInt16) As String
        ' 65535 and 65534 are shown as ++++ and #### markers; other values are millivolts, so 3212
        ' becomes "3.212V".
        If value = 65535 Then
            GetCellValue = "++++V"
        ElseIf value = 65534 Then
            GetCellValue = "####V"
        Else
            GetCellValue = Format(value / 1000, "0.000") & "V"
        End If
    End Function

    Private Function GetTempValue(ByVal value As UInt16) As String
        ' 32767 and 32766 are marker values; other values pass through Cint16 and are shown as
        ' whole degrees.
        If value = 32767 Then
            GetTempValue = "++++°C"
        ElseIf value = 32766 Then
            GetTempValue = "####°C"
        Else
            GetTempValue = Format(Cint16(value), "0") & "°C"
        End If
    End Function

    ''' <summary>
    ''' The Traditional Chinese branch sets nothing, so the designer captions stay as they are for
    ''' that language.
    ''' </summary>
    Private Sub Linguister()
        Select Case Language
            Case _Language.简体中文
                Label2.Text = "通信失败"
                GroupBox3.Text = "电芯电压"
                GroupBox1.Text = "电芯温度"
                Label5.Text = "表示当前电芯均衡开启"
                GroupBox2.Text = "其他信息"
                GroupBox14.Text = "连接器温度"
                Label126.Text = "温度1"
                Label8.Text = "温度2"
                LabelOut1.Text = "输出口1"
                LabelIn1.Text = "输入口1"

            Case _Language.繁体中文

            Case Else
                Label2.Text = "Comm. Fail"
                GroupBox3.Text = "Cell Voltage"
                GroupBox1.Text = "Cell Temperature"
                Label5.Text = "Mean current cells balance on"
                GroupBox2.Text = "Other Info"
                GroupBox14.Text = "Connector Temp."
                Label126.Text = "Temp. 1"
                Label8.Text = "Temp. 2"
                LabelOut1.Text = "Output 1"
                LabelIn1.Text = "Input 1"
        End Select
    End Sub
End Class
