' Shows battery management readings and lets the user switch seven outputs and manual balancing on
' and off. Load enables Timer1, resets the shared flags, fills every caption through Linguister,
' copies module name and version values into labels, records the alarm captions and moves three
' labels onto the picture box. Linguister writes literal captions for each language and calls
' GetStr for the input, output and alarm labels; GetStr uses the UseStr enum as an index into one
' of three parallel string arrays. The button handlers do not talk to the device themselves: each
' writes RemoteContorlFlag (1 for on, 0 for off), a channel number in RemoteControl and WorkNum =
' 8 into shared values, then returns.
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd

Partial Public Class FrmBcuData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three fields hold the alarm label captions as Load reads them, after Linguister has
    ''' run, so they contain the localized alarm titles, for example "Level 1 Fault Alarm" when
    ''' English is selected.
    ''' </summary>
    Dim Labellv1FaultAlarm As String      '一级故障报警
    Dim Labellv2FaultAlarm As String      '二级故障报警
    Dim Labellv3FaultAlarm As String      '三级故障报警

    ''' <summary>
    ''' UseStr_C, UseStr_TW and UseStr_E each hold 15 entries indexed 0 to 14 by UseStr, so an
    ''' entry's position must match its enum value. Inserting or removing an entry in one array
    ''' without doing the same in the others and in the enum shifts every later caption.
    ''' </summary>
    Private UseStr_C() As String = {"可编程输入口1", "可编程输入口2", "可编程输入口4", "主正继电器闭合输入", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7", "一级故障报警", "二级故障报警", "三级故障报警", "无报警"}
    ''' <summary>
    ''' This array is read when Language is _Language.繁体中文.
    ''' </summary>
    Private UseStr_TW() As String = {"可編程輸入口1", "可編程輸入口2", "可編程輸入口4", "主正繼電器閉合輸入", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "一級故障報警", "二級故障報警", "三級故障報警", "無報警"}
    ''' <summary>
    ''' GetStr reads this table for any Language value that is not one of the two Chinese values, so
    ''' it is also the fallback.
    ''' </summary>
    Private UseStr_E() As String = {"Input 1", "Input 2", "Input 4", "Main Positive Relay Closed", "Output 1", "Output 2", "Output 3", "Output 4", "Output 5", "Output 6", "Output 7", "Level 1 Fault Alarm", "Level 2 Fault Alarm", "Level 3 Fault Alarm", "No Alarm"}

    ''' <summary>
    ''' In Load, PictureBox1 becomes the parent of Label13, Label12 and Label49, so those labels are
    ''' drawn over its image.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    ''' <summary>
    ''' LabelIn4 shows UseStr.可编程输入口4, which is index 2, while LabelIn3 shows the relay-closed input
    ''' at index 3. Label numbering therefore does not follow array order.
    ''' </summary>
    Friend WithEvents LabelIn4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button1 is the manual balancing toggle. Its handler uses channel &amp;H8, one past the seven
    ''' output channels.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Members are used directly as array indexes in GetStr, so they must start at 0 and stay
    ''' contiguous. The 15 members match the 15 entries in each string array.
    ''' </summary>
    Private Enum UseStr
        可编程输入口1 = 0
        可编程输入口2 = 1
        可编程输入口4 = 2
        主正继电器闭合输入 = 3
        可编程输出口1 = 4
        可编程输出口2 = 5
        可编程输出口3 = 6
        可编程输出口4 = 7
        可编程输出口5 = 8
        可编程输出口6 = 9
        可编程输出口7 = 10
        一级故障报警 = 11
        二级故障报警 = 12
        三级故障报警 = 13
        无报警 = 14

    End Enum
    ''' <summary>
    ''' Order matters here: Linguister must run before the alarm captions are copied, and the labels
    ''' must be reparented after their form coordinates are final.
    ''' </summary>
    Private Sub FrmBcuData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Timer1.Enabled = True
        RMonitorConfig = True   '第一次需要发生事件
        OnCommunicationSet = False   '通讯不配置参数
        ' times is reset to 0 each time this form loads.
        times = 0

        ' Sets every caption for the current Language. Lines below read Label57, Label10 and
        ' Label1, so moving this call later would cache the designer text instead of the localized
        ' titles.
        Linguister()

        '信息设定
        Label75.Text = ContrMonitorName            '模块名称
        ' Label66, Label59, Label58 and Label54 receive values from shared fields. Linguister only
        ' sets the caption labels beside them, such as Label77 and Label9, so these value labels
        ' keep whatever Load writes here.
        Label66.Text = ContrMonitorSofVersion      '软件版本
        Label59.Text = ContrMonitorSofVersionDate  '软件日期
        Label58.Text = ContrMonitorHardVersion     '硬件版本
        Label54.Text = ContrMonitorHardVersionDate '硬件日期

        CheckBox1.Focus()

        '无报警状态取值
        Labellv1FaultAlarm = Label57.Text    '一级故障报警
        ' Label10 was set by GetStr(UseStr.二级故障报警). In English, UseStr_E(12) gives "Level 2 Fault
        ' Alarm", which is the text stored here.
        Labellv2FaultAlarm = Label10.Text    '二级故障报警
        Labellv3FaultAlarm = Label1.Text     '三级故障报警


        ' In Windows Forms a Transparent back colour shows the parent's background, so the picture
        ' box is made the parent to let its image show behind the label text.
        Label13.Parent = PictureBox1
        Label13.BackColor = System.Drawing.Color.Transparent
        ' Setting Parent does not change Left and Top, so the label is shifted by the picture
        ' box's offset. If the label sat at (120, 80) and the picture box at (100, 50) in the same
        ' container, the new location is (20, 30), which keeps the label in the same place on
        ' screen.
        Label13.Location = New System.Drawing.Point(Label13.Left - PictureBox1.Left, Label13.Top - PictureBox1.Top)
        Label12.Parent = PictureBox1
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Location = New System.Drawing.Point(Label12.Left - PictureBox1.Left, Label12.Top - PictureBox1.Top)
        ' Label49 gets the same reparenting and coordinate shift as Label13 and Label12; each of
        ' the three needs all three steps in this order.
        Label49.Parent = PictureBox1
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Location = New System.Drawing.Point(Label49.Left - PictureBox1.Left, Label49.Top - PictureBox1.Top)

    End Sub

    ''' <summary>
    ''' Picks one of three branches on Language: simplified Chinese, traditional Chinese, or English
    ''' for any other value. All three branches assign the same controls in the same order, so a new
    ''' caption needs a line in each branch.
    ''' </summary>
    Private Sub Linguister()
        If (Language = _Language.简体中文) Then
            Label36.Text = "BMS状态"
            Label12.Text = "SOC"
            Label28.Text = "总电压"
            Label73.Text = "V"
            Label33.Text = "电流"
            Label78.Text = "A"
            Label19.Text = "SOH"
            Label72.Text = "%"
            Label23.Text = "循环次数"

            Label108.Text = "充电侧电压"

            Label15.Text = "最高电压"
            Label79.Text = "V"
            Label37.Text = "编号"
            Label14.Text = "最低电压"
            Label74.Text = "V"
            Label38.Text = "编号"
            Label24.Text = "平均电压"
            Label80.Text = "V"
            Label25.Text = "压差"
            Label81.Text = "V"
            Label2.Text = "在线电池个数"
            Label17.Text = "最高温度"
            Label84.Text = "°C"
            Label44.Text = "编号"
            Label16.Text = "最低温度"
            Label82.Text = "°C"
            Label43.Text = "编号"
            Label26.Text = "平均温度"
            Label85.Text = "°C"
            Label27.Text = "温度差"
            Label83.Text = "°C"
            Label3.Text = "在线温感个数"

            GroupBox1.Text = "连接器"
            Label126.Text = "最高温度"
            Label120.Text = "°C"
            Label124.Text = "编号"

            Label31.Text = "最大充电电流"
            Label86.Text = "A"
            Label30.Text = "最大放电电流"
            Label89.Text = "A"
            Label29.Text = "充电电压上限"
            Label88.Text = "V"

            GroupBox12.Text = "绝缘状态"
            Label5.Text = "正极绝缘阻值"
            Label87.Text = "kΩ"
            Label4.Text = "负极绝缘阻值"
            Label90.Text = "kΩ"
            Label61.Text = "环境温度"

            GroupBox5.Text = "累计电能"
            Label7.Text = "日充电"
            Label55.Text = "kWh"
            Label6.Text = "日放电"
            Label52.Text = "kWh"
            Label8.Text = "累计充电"
            Label51.Text = "kWh"
            Label11.Text = "累计放电"
            Label50.Text = "kWh"

            GroupBox2.Text = "累计容量"
            Label137.Text = "日充电"
            Label65.Text = "Ah"
            Label136.Text = "日放电"
            Label64.Text = "Ah"
            Label135.Text = "累计充电"
            Label63.Text = "Ah"
            Label134.Text = "累计放电"
            Label62.Text = "Ah"

            Label60.Text = "模块时间"

            ' Input and output labels take their text from GetStr, so their wording is kept in the
            ' string arrays rather than here. Group box titles stay literal.
            GroupBox3.Text = "输入口"
            ' For example, with English selected, LabelIn3 below gets UseStr_E(3) = "Main Positive
            ' Relay Closed".
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.主正继电器闭合输入)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            GroupBox7.Text = "输出口"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)

            ' Each BtnA_n is the "on" button for output n; its handler sets RemoteContorlFlag to
            ' 1. The matching BtnB_n sets it to 0 for the same channel.
            BtnA_1.Text = "输出"
            BtnA_2.Text = "输出"
            BtnA_3.Text = "输出"
            BtnA_4.Text = "输出"
            BtnA_5.Text = "输出"
            BtnA_6.Text = "输出"
            BtnA_7.Text = "输出"

            BtnB_1.Text = "不输出"
            BtnB_2.Text = "不输出"
            BtnB_3.Text = "不输出"
            BtnB_4.Text = "不输出"
            BtnB_5.Text = "不输出"
            BtnB_6.Text = "不输出"
            BtnB_7.Text = "不输出"

            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件发布日期："

            Label116.Text = "SD卡"
            Label118.Text = "剩余容量"
            Label122.Text = "总容量"

            GroupBox8.Text = "报警"
            ' These three alarm captions are what Load copies into Labellv1FaultAlarm,
            ' Labellv2FaultAlarm and Labellv3FaultAlarm right after this method returns.
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)
            Button1.Text = "均衡手动开启"

        ElseIf Language = _Language.繁体中文 Then
            Label36.Text = "BMS状态"
            Label12.Text = "SOC"
            Label28.Text = "总电压"
            Label73.Text = "V"
            Label33.Text = "电流"
            Label78.Text = "A"
            Label19.Text = "SOH"
            Label72.Text = "%"
            Label23.Text = "循环次数"

            Label108.Text = "充电侧电压"

            Label15.Text = "最高电压"
            Label79.Text = "V"
            Label37.Text = "编号"
            Label14.Text = "最低电压"
            Label74.Text = "V"
            Label38.Text = "编号"
            Label24.Text = "平均电压"
            Label80.Text = "V"
            Label25.Text = "压差"
            Label81.Text = "V"
            Label2.Text = "在线电池个数"
            Label17.Text = "最高温度"
            Label84.Text = "°C"
            Label44.Text = "编号"
            Label16.Text = "最低温度"
            Label82.Text = "°C"
            Label43.Text = "编号"
            Label26.Text = "平均温度"
            Label85.Text = "°C"
            Label27.Text = "温度差"
            Label83.Text = "°C"
            Label3.Text = "在线温感个数"

            GroupBox1.Text = "连接器"
            Label126.Text = "最高温度"
            Label120.Text = "°C"
            Label124.Text = "编号"

            Label31.Text = "充电最高限制电流"
            Label86.Text = "A"
            Label30.Text = "放电最高限制电流"
            Label89.Text = "A"
            Label29.Text = "充电最高截止电压"
            Label88.Text = "V"

            GroupBox12.Text = "绝缘状态"
            Label5.Text = "正极绝缘阻值"
            Label87.Text = "kΩ"
            Label4.Text = "负极绝缘阻值"
            Label90.Text = "kΩ"
            Label61.Text = "环境温度"

            GroupBox5.Text = "累计电能"
            Label7.Text = "日充电"
            Label55.Text = "kWh"
            Label6.Text = "日放电"
            Label52.Text = "kWh"
            Label8.Text = "累计充电"
            Label51.Text = "kWh"
            Label11.Text = "累计放电"
            Label50.Text = "kWh"

            GroupBox2.Text = "累计容量"
            Label137.Text = "日充电"
            Label65.Text = "Ah"
            Label136.Text = "日放电"
            Label64.Text = "Ah"
            Label135.Text = "累计充电"
            Label63.Text = "Ah"
            Label134.Text = "累计放电"
            Label62.Text = "Ah"

            Label60.Text = "模块时间"

            GroupBox3.Text = "输入口"
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.主正继电器闭合输入)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            GroupBox7.Text = "输出口"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)

            BtnA_1.Text = "输出"
            BtnA_2.Text = "输出"
            BtnA_3.Text = "输出"
            BtnA_4.Text = "输出"
            BtnA_5.Text = "输出"
            BtnA_6.Text = "输出"
            BtnA_7.Text = "输出"

            BtnB_1.Text = "不输出"
            BtnB_2.Text = "不输出"
            BtnB_3.Text = "不输出"
            BtnB_4.Text = "不输出"
            BtnB_5.Text = "不输出"
            BtnB_6.Text = "不输出"
            BtnB_7.Text = "不输出"

            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件发布日期："

            Label116.Text = "SD卡"
            Label118.Text = "剩余容量"
            Label122.Text = "總容量"

            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)
            Button1.Text = "Balanced Manual Start"

        Else
            Label36.Text = "BMS Status"
            Label12.Text = "SOC"
            Label28.Text = "Voltage"
            Label73.Text = "V"
            Label33.Text = "Current"
            Label78.Text = "A"
            Label19.Text = "SOH"
            Label72.Text = "%"
            Label23.Text = "Cycles"

            Label108.Text = "Charge Side Volt."

            Label15.Text = "Max Volt."
            Label79.Text = "V"
            Label37.Text = "Num"
            Label14.Text = "Min Volt."
            Label74.Text = "V"
            Label38.Text = "Num"
            Label24.Text = "Average"
            Label80.Text = "V"
            Label25.Text = "Volt. Diff."
            Label81.Text = "V"
            Label2.Text = "Online Cell"
            Label17.Text = "Max Temp."
            Label84.Text = "°C"
            Label44.Text = "Num"
            Label16.Text = "Min Temp."
            Label82.Text = "°C"
            Label43.Text = "Num"
            Label26.Text = "Average"
            Label85.Text = "°C"
            Label27.Text = "Temp. Diff."
            Label83.Text = "°C"
            Label3.Text = "Online Temp. Sensor"

            GroupBox1.Text = "Connector"
            Label126.Text = "Max Temp."
            Label120.Text = "°C"
            Label124.Text = "Num"

            Label31.Text = "Maxinum Charge Current"
            Label86.Text = "A"
            Label30.Text = "Maxinum Discharge Cur."
            Label89.Text = "A"
            Label29.Text = "Upper Limit CHG Volt."
            Label88.Text = "V"

            GroupBox12.Text = "Insulation"
            Label5.Text = "P Insulation Res."
            Label87.Text = "kΩ"
            Label4.Text = "N Insulation Res."
            Label90.Text = "kΩ"
            Label61.Text = "Environment Temp."

            GroupBox5.Text = "Total Power"
            Label7.Text = "Daily Charge"
            Label55.Text = "kWh"
            Label6.Text = "Daily Discharge"
            Label52.Text = "kWh"
            Label8.Text = "Total Charge"
            Label51.Text = "kWh"
            Label11.Text = "Total Discharge"
            Label50.Text = "kWh"

            GroupBox2.Text = "Total Capacity"
            Label137.Text = "Daily Charge"
            Label65.Text = "Ah"
            Label136.Text = "Daily Discharge"
            Label64.Text = "Ah"
            Label135.Text = "Total Charge"
            Label63.Text = "Ah"
            Label134.Text = "Total Discharge"
            Label62.Text = "Ah"

            Label60.Text = "Date and Time"

            GroupBox3.Text = "Inputs"
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.主正继电器闭合输入)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            GroupBox7.Text = "Outputs"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)

            BtnA_1.Text = "On"
            BtnA_2.Text = "On"
            BtnA_3.Text = "On"
            BtnA_4.Text = "On"
            BtnA_5.Text = "On"
            BtnA_6.Text = "On"
            BtnA_7.Text = "On"

            BtnB_1.Text = "Off"
            BtnB_2.Text = "Off"
            BtnB_3.Text = "Off"
            BtnB_4.Text = "Off"
            BtnB_5.Text = "Off"
            BtnB_6.Text = "Off"
            BtnB_7.Text = "Off"

            GroupBox9.Text = "Version Information"
            Label76.Text = "Module Name:"
            Label77.Text = "Software Version:"
            Label20.Text = "Software Issue Date:"
            Label53.Text = "Hardware Version:"
            Label9.Text = "Hardware Issue Date:"

            Label116.Text = "SD Card"
            Label118.Text = "Remaining Capacity"
            Label122.Text = "Total Capacity"

            GroupBox8.Text = "Alarm"
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)
            Button1.Text = "Balanced Manual Start"

        End If
    End Sub

    ''' <summary>
    ''' Casts the enum value to an array index in the table for the current Language. For example,
    ''' GetStr(UseStr.一级故障报警) is index 11, which gives "一级故障报警", "一級故障報警" or "Level 1 Fault Alarm".
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        If (Language = _Language.简体中文) Then
            Return UseStr_C(_UseStr)
        ElseIf (Language = _Language.繁体中文) Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If
    End Function

    ''' <summary>
    ''' Each of the fourteen output handlers follows this pattern: the flag is 1 for a BtnA button
    ''' and 0 for a BtnB button, RemoteControl is the output number 1 to 7, and WorkNum is always 8.
    ''' Here BtnA_1 gives flag 1, channel 1.
    ''' </summary>
    Private Sub Btn_11_Click(sender As System.Object, e As System.EventArgs) Handles BtnA_1.Click

        RemoteContorlFlag = 1
        RemoteControl = &H1
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' BtnB_1 uses the same channel and WorkNum as BtnA_1 and differs only in the flag being 0.
    ''' </summary>
    Private Sub Btn_12_Click(sender As System.Object, e As System.EventArgs) Handles BtnB_1.Click

        RemoteContorlFlag = 0
        RemoteControl = &H1
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' Handler names do not follow the buttons: this Button1_Click handles BtnA_2, while the
    ''' Button1 control is handled by Button1_Click_1. Check the Handles clause before editing.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BtnA_2.Click
        RemoteContorlFlag = 1
        RemoteControl = &H2
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' BtnB_2 gives flag 0, channel 2.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles BtnB_2.Click
        RemoteContorlFlag = 0
        RemoteControl = &H2
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' BtnA_3 gives flag 1, channel 3.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles BtnA_3.Click
        RemoteContorlFlag = 1
        RemoteControl = &H3
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnB_3 gives flag 0, channel 3.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles BtnB_3.Click
        RemoteContorlFlag = 0
        RemoteControl = &H3
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnA_4 gives flag 1, channel 4.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles BtnA_4.Click
        RemoteContorlFlag = 1
        RemoteControl = &H4
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnB_4 gives flag 0, channel 4.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles BtnB_4.Click
        RemoteContorlFlag = 0
        RemoteControl = &H4
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnA_5 gives flag 1, channel 5.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles BtnA_5.Click
        RemoteContorlFlag = 1
        RemoteControl = &H5
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnB_5 gives flag 0, channel 5.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles BtnB_5.Click
        RemoteContorlFlag = 0
        RemoteControl = &H5
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnA_6 gives flag 1, channel 6.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles BtnA_6.Click
        RemoteContorlFlag = 1
        RemoteControl = &H6
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' BtnB_6 gives flag 0, channel 6.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles BtnB_6.Click
        RemoteContorlFlag = 0
        RemoteControl = &H6
        WorkNum = 8

    End Sub
    ''' <summary>
    ''' BtnA_7 uses channel 7, the highest output channel; channel 8 belongs to the balancing
    ''' button.
    ''' </summary>
    Private Sub Button22_click(sender As System.Object, e As System.EventArgs) Handles BtnA_7.Click
        RemoteContorlFlag = 1
        RemoteControl = &H7
        WorkNum = 8
    End Sub
    ''' <summary>
    ''' BtnB_7 gives flag 0, channel 7.
    ''' </summary>
    Private Sub Button23_click(sender As System.Object, e As System.EventArgs) Handles BtnB_7.Click
        RemoteContorlFlag = 0
        RemoteControl = &H7
        WorkNum = 8
    End Sub
    ''' <summary>
    ''' Shows both buttons of a pair only when Index equals 9 and hides them for any other value.
    ''' For example, Index 9 makes both visible, while 8 or 0 hides both.
    ''' </summary>
    Private Sub RemoteOutput(ByVal Index As UShort, ByVal btn1 As Button, ByVal btn2 As Button)
        If Index = 9 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

    Private Sub Label75_Click(sender As System.Object, e As System.EventArgs) Handles Label75.Click

    End Sub


    ''' <summary>
    ''' Sends the opposite of the current balancing state. If bit 15 of RealTimeByteData(14), as
    ''' tested by BitUshortN, is set, the flag is 0; otherwise it is 1. A press therefore stops
    ''' balancing when it is reported on and starts it when reported off. The result depends on how
    ''' fresh RealTimeByteData is at the moment of the click.
    ''' </summary>
    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If BitUshortN(RealTimeByteData(14), 15) Then
            RemoteContorlFlag = 0
        Else
            RemoteContorlFlag = 1
        End If
        ' Channel &H8 follows the seven output channels, and WorkNum stays 8 as in the output
        ' handlers, so only the channel number separates balancing from an output switch.
        RemoteControl = &H8
        WorkNum = 8
    End Sub
End Class
