Imports UserControl

Partial Public Class Frm_BMUDetail

    ''' <summary>
    ''' LiveDisplay enables the first RealTimeData(100) boxes of checkBoxs1_64 and disables and
    ''' unchecks the rest, so this array's length caps that count.
    ''' </summary>
    Friend checkBoxs1_16(), checkBoxs17_32(), checkBoxs33_48(), checkBoxs49_64(), checkBoxs1_64(), checkBoxs1() As CheckBox
    Friend tipStr1, tipStr2 As String
    ''' <summary>True：下一次刷新按 BMUConfig 第 17-24 项重建电芯与温感格子。</summary>
    Friend refFirst As Boolean
    ''' <summary>按电芯序号（Tag，从 1 起）存放的电压值。</summary>
    Friend VoltValues() As Double
    ''' <summary>RealTimeData 中第 1 节电芯电压与第 1 个温度字的位置。</summary>
    Friend voltOffset As Integer = 0
    ''' <summary>
    ''' Temperature words start at RealTimeData(64); at two sensors per word, the 32 words read
    ''' cover up to 64 sensors.
    ''' </summary>
    Friend tempOffset As Integer = 64
    ''' <summary>
    ''' LiveDisplay seeds these with 0 or 1000 for voltage and -1000 or 1000 for temperature when
    ''' the first reading is invalid.
    ''' </summary>
    Friend maxVoltVal, minVoltVal, maxTempVal, minTempVal As Double
    ''' <summary>
    ''' One field serves both the cell sum and the sensor sum, so LiveDisplay recomputes it before
    ''' each use.
    ''' </summary>
    Friend totalSum As Integer
    ''' <summary>
    ''' Four groups each: cell counts come from BMUConfig entries 17 to 20, sensor counts from
    ''' entries 21 to 24.
    ''' </summary>
    Friend groupCounts(3), tempretureCounts(3) As Integer

    ''' <summary>
    ''' Both panels end up empty, so their counts no longer match the configured sums and the next
    ''' valid tick rebuilds them.
    ''' </summary>
    Friend Sub SetUI()
        ClearPanel()
        ClearTemp()
    End Sub

    Friend Sub Linguister()
        Dim ctrls() As Control = {GroupBox4, GroupBox7, GroupBox8, GroupBox2, Label2, Label5, Label32, Label35, Label36, Label37, Label44, Label45, Label46, Label47,
                                  Label61, CheckBox66, Label62, CheckBox67, Label63, Label64, Label65, Label67, Label68, Label69, Label70, Label71, Label72, Label73, Label79}
        Dim c() As String = {"电芯电压", "电芯温度", "统计", "其他信息", "均衡开启", "告警", "最高电压(V)", "最低电压(V)", "压差(V)", "平均电压(V)", "最高温度(℃)", "最低温度(℃)", "温差(℃)", "平均温度(℃)",
                             "电压偏差阈值(mV)", "自定义基准电压(mV)", "温度偏差阈值(℃)", "自定义基准温度(℃)", "风扇运行", "风扇故障", "高压内部温度(℃)", "低压内部温度(℃)", "控制器", "软件版本", "软件日期", "硬件版本", "硬件日期", "电芯数量(各组)", "温感数量(各组)"}
        Dim tw() As String = {"電芯電壓", "電芯溫度", "統計", "其他信息", "均衡開啟", "告警", "最高電壓(V)", "最低電壓(V)", "壓差(V)", "平均電壓(V)", "最高溫度(℃)", "最低溫度(℃)", "溫差(℃)", "平均溫度(℃)",
                              "電壓偏差閾值(mV)", "自定義基準電壓(mV)", "溫度偏差閾值(℃)", "自定義基準溫度(℃)", "風扇運行", "風扇故障", "高壓內部溫度(℃)", "低壓內部溫度(℃)", "控制器", "軟件版本", "軟件日期", "硬件版本", "硬件日期", "電芯數量(各組)", "溫感數量(各組)"}
        Dim en() As String = {"Cell Voltage", "Cell Temperature", "Statistics", "Other Information", "Balancing", "Alarm", "Max. Volt.(V)", "Min. Volt.(V)", "Volt. Diff.(V)", "Avg. Volt.(V)", "Max. Temp.(℃)", "Min. Temp.(℃)", "Temp. Diff.(℃)", "Avg. Temp.(℃)",
                              "Volt. Deviation Limit(mV)", "Custom Reference Volt.(mV)", "Temp. Deviation Limit(℃)", "Custom Reference Temp.(℃)", "Fan Running", "Fan Fault", "HV Internal Temp.(℃)", "LV Internal Temp.(℃)", "Controller", "Software Ver.", "Software Date", "Hardware Ver.", "Hardware Date", "Cells per Group", "Sensors per Group"}
        ' Controls and the three text arrays pair by position, 29 of each, so a new control needs
        ' a text at the same index in c, tw and en.
        For i As Integer = 0 To ctrls.Length - 1
            ctrls(i).Text = GetDisplayStr(c, tw, en, i)
        Next
    End Sub

    Friend Sub ClearPanel()
        Panel2.Controls.Clear()
    End Sub

    Friend Sub ClearTemp()
        Panel3.Controls.Clear()
    End Sub

    ''' <summary>每组一行格子，Tag 为从 1 起的序号；totalSum 为各组之和。</summary>
    Friend Sub CreateCells(ByVal counts() As Integer, ByVal totalSum As Integer)
        AddCells(Panel2, counts, Color.MediumSpringGreen)
    End Sub

    Friend Sub CreateTempreture(ByVal counts() As Integer, ByVal totalSum As Integer)
        AddCells(Panel3, counts, Color.DeepSkyBlue)
    End Sub

    Private Sub AddCells(ByVal panel As FlowLayoutPanel, ByVal counts() As Integer, ByVal indexColor As Color)
        Dim n As Integer = 0
        ' n keeps counting across groups, so Tags run on from one group to the next: counts {3, 2,
        ' 0, 0} give cells 1 to 3, a break, then cells 4 and 5.
        For Each cnt In counts
            For k As Integer = 1 To cnt
                n += 1
                panel.Controls.Add(New cell With {.Tag = n, .CellIndex = n & "#", .CellVal = "---", .CellIndexBackColor = indexColor})
            Next
            ' An empty group adds no cells and no flow break.
            If cnt > 0 Then panel.SetFlowBreak(panel.Controls(panel.Controls.Count - 1), True)
        Next
    End Sub

    ''' <summary>电芯电压，单位 0.1mV：36541 为 "3.654"；65535 为 "++++"（无效），65534 为 "####"（故障）。</summary>
    Friend Function GetCellValue(ByVal value As UInt16) As String
        If value = 65535 Then Return "++++"
        If value = 65534 Then Return "####"
        ' Format follows the current culture, and LiveDisplay turns this text back into a number
        ' with CDbl under the same culture.
        Return Format(value / 10000.0, "0.000")
    End Function

    ''' <summary>温度为有符号 8 位（℃）：&amp;H19 为 "25"，&amp;HF6 为 "-10"；127 为 "++++"，126 为 "####"。</summary>
    Friend Function GetTempValue(ByVal value As UInt16) As String
        ' Only the low byte counts, so a sensor held in a high byte must be shifted down first, as
        ' LiveDisplay does with >> 8.
        value = value And &HFF
        If value = 127 Then Return "++++"
        If value = 126 Then Return "####"
        Return CStr(SharedFun.Cint8(value))
    End Function

    ''' <summary>阈值与基准的修改存回 Define_HBMU300（Load 填入控件、打开 Timer1 之后才生效）。</summary>
    Private Sub Threshold_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, CheckBox66.CheckedChanged, CheckBox67.CheckedChanged
        If Not Timer1.Enabled Then Return
        ' Voltage thresholds are entered in mV and stored in volts to match the cell readings: 10
        ' becomes 0.010.
        OverallVD = NumericUpDown9.Value / 1000
        CustomOverallVD = NumericUpDown11.Value / 1000
        ' Temperature thresholds stay in whole degrees, as the readings are.
        OverallTD = NumericUpDown10.Value
        CustomOverallTD = NumericUpDown12.Value
        ' When checked, LiveDisplay measures deviation from the custom reference instead of the
        ' live minimum.
        CustomOverallVDIsCheck = CheckBox66.Checked
        CustomOverallTDIsCheck = CheckBox67.Checked
    End Sub
End Class
