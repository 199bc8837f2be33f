' Shows live data for a battery control unit and lets the user switch its programmable outputs and
' reset a BMS fault. On load, the form sets the shared ComCmd monitoring fields, localizes every
' caption through Linguister, and copies version details into labels; closing the form clears the
' monitoring flag again. Input, output and alarm captions come from GetStr, which picks one of
' three parallel string tables indexed by the UseStr enum. Every button handler only writes a
' channel number, an on/off flag and a work number into shared state, and sends nothing itself.
Imports NorleNix.Common
Imports LANNENIX.Define_HBCU300
Imports LANNENIX.Page_Main
Imports LANNENIX.Page_input_alarm
Imports LANNENIX.Page_FunctionSet
Imports LANNENIX.Page_Download

Partial Public Class FrmBcuData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold the three alarm-level captions as they read after localization. The load handler fills
    ''' them only after Linguister has run, so they carry the language-specific texts rather than
    ''' the designer defaults.
    ''' </summary>
    Dim Labellv1FaultAlarm, Labellv2FaultAlarm, Labellv3FaultAlarm As String

    ''' <summary>
    ''' Controls are declared WithEvents so the Handles clauses on the click handlers below can bind
    ''' to them. Renaming one of these fields means updating the matching Handles clause.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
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
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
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
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents LabelIn4 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents LabelIn5 As System.Windows.Forms.Label
    Friend WithEvents LabelIn7 As System.Windows.Forms.Label
    Friend WithEvents LabelIn6 As System.Windows.Forms.Label
    ''' <summary>
    ''' BtnA_8 and BtnB_8 form the pair for output 8, handled by BtnA_8_Click and BtnB_8_Click near
    ''' the end of the class.
    ''' </summary>
    Friend WithEvents BtnB_8 As System.Windows.Forms.Button
    Friend WithEvents BtnA_8 As System.Windows.Forms.Button
    Friend WithEvents LabelOut8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button1 is the fault-reset button. Its click writes channel 9 instead of one of the output
    ''' channels 1 to 8.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Undoes the RMonitorConfig flag raised in the load handler, so the monitoring state lasts
    ''' only while this form is open, whichever way it is closed.
    ''' </summary>
    Private Sub FrmBcuData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Prepares the form in a fixed order: shared communication state first, then captions, then
    ''' the alarm-text snapshot, then the overlay labels.
    ''' </summary>
    Private Sub FrmBcuData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' RMonitorConfig stays True for the life of the form. OnCommunicationSet is cleared and
        ' the times counter restarts at zero, so each opening of the form begins from the same
        ' shared state.
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        ' Read_Config_Flag is raised on every load; nothing in this class lowers it.
        Read_Config_Flag = True

        ' Linguister must run before the alarm captions are copied a few lines below, or the three
        ' Labellv fields would hold the untranslated designer texts.
        Linguister()
        ' Version details are copied from the shared ContrMonitor values once, at load. Later
        ' changes to those values do not reach these labels from this class.
        Label75.Text = ContrMonitorName
        Label66.Text = ContrMonitorSofVersion
        Label59.Text = ContrMonitorSofVersionDate
        Label58.Text = ContrMonitorHardVersion
        Label54.Text = ContrMonitorHardVersionDate

        CheckBox1.Focus()
        ' Reads back the captions Linguister just set from GetStr, so each field matches the
        ' current language's alarm-level wording.
        Labellv1FaultAlarm = Label57.Text
        Labellv2FaultAlarm = Label10.Text
        Labellv3FaultAlarm = Label1.Text

        ' Reparents the label onto PictureBox1 so that the Transparent back colour shows the
        ' picture rather than the form behind it. WinForms paints a transparent control with its
        ' parent's background.
        Label13.Parent = PictureBox1
        Label13.BackColor = System.Drawing.Color.Transparent
        ' Location is relative to the parent, so the picture box offset is subtracted to keep the
        ' label at the same place on screen. A label at (120, 80) over a picture box at (100, 50)
        ' gets the new location (20, 30). This holds when the label and the picture box started
        ' under the same parent.
        Label13.Location = New Point(Label13.Left - PictureBox1.Left, Label13.Top - PictureBox1.Top)

        ' Same three steps as for Label13: new parent, transparent background, then the location
        ' shifted by the picture box offset.
        Label12.Parent = PictureBox1
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Location = New Point(Label12.Left - PictureBox1.Left, Label12.Top - PictureBox1.Top)

        ' Label49 gets the same overlay treatment; setting Location before changing Parent would
        ' place it at the wrong offset.
        Label49.Parent = PictureBox1
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Location = New Point(Label49.Left - PictureBox1.Left, Label49.Top - PictureBox1.Top)
    End Sub

    ''' <summary>
    ''' Sets the text of every caption, unit label, group title and button for the current language.
    ''' Measured values are not written here.
    ''' </summary>
    Private Sub Linguister()
        ' Simplified Chinese takes this first branch, and any language that is neither Simplified
        ' nor Traditional Chinese takes the English branch. For Traditional Chinese neither branch
        ' runs, so the controls keep the texts they already have.
        If Language = _Language.简体中文 Then '中文简体
            '数据组
            Label36.Text = "BMS状态"
            Label12.Text = "SOC"
            Label28.Text = "总电压"
            ' Unit labels are set in each branch even where the text is identical, such as V, A,
            ' kΩ and °C.
            Label73.Text = "V"
            Label33.Text = "电流"
            Label78.Text = "A"
            Label19.Text = "SOH"
            Label72.Text = "%"
            Label23.Text = "循环次数"
            Label108.Text = "P+电压"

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
            '------------连接器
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
            Label110.Text = "放电电压下限"
            Label112.Text = "V"
            '------------绝缘状态
            GroupBox12.Text = "绝缘状态"
            Label5.Text = "正极绝缘阻值"
            Label87.Text = "kΩ"
            Label4.Text = "负极绝缘阻值"
            Label90.Text = "kΩ"

            Label61.Text = "环境温度"
            '-----------累计功率
            GroupBox5.Text = "累计电能"
            Label8.Text = "累计充电"
            Label51.Text = "kWh"
            Label11.Text = "累计放电"
            Label50.Text = "kWh"
            '------------累计容量
            GroupBox2.Text = "累计容量"
            Label135.Text = "累计充电"
            Label63.Text = "Ah"
            Label134.Text = "累计放电"
            Label62.Text = "Ah"

            Label60.Text = "模块时间"
            '=================
            GroupBox3.Text = "输入口"
            ' Input, output and alarm captions come from GetStr instead of literals. Both branches
            ' therefore share the same three tables, and renaming a port only needs a change in
            ' those tables.
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            '=================
            GroupBox7.Text = "输出口"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            ' Each BtnA_n requests output n on and each BtnB_n requests it off. Only their
            ' captions depend on the language.
            BtnA_1.Text = "输出"
            BtnA_2.Text = "输出"
            BtnA_3.Text = "输出"
            BtnA_4.Text = "输出"
            BtnA_5.Text = "输出"
            BtnA_6.Text = "输出"
            BtnA_7.Text = "输出"
            BtnA_8.Text = "输出"

            BtnB_1.Text = "不输出"
            BtnB_2.Text = "不输出"
            BtnB_3.Text = "不输出"
            BtnB_4.Text = "不输出"
            BtnB_5.Text = "不输出"
            BtnB_6.Text = "不输出"
            BtnB_7.Text = "不输出"
            BtnB_8.Text = "不输出"
            '================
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
            ' The load handler reads these three labels back into the Labellv fields right after
            ' this method returns.
            Label57.Text = GetStr(UseStr.严重报警)
            Label10.Text = GetStr(UseStr.中度报警)
            Label1.Text = GetStr(UseStr.轻度报警)
            '=============

            '高压箱温度
            GroupBox4.Text = "高压箱温度"
            Label61.Text = "温度1"
            Label128.Text = "温度2"
            Label131.Text = "温度3"
            Label138.Text = "温度4"
            '本次
            GroupBox16.Text = "本次"
            Label152.Text = "充电容量"
            Label151.Text = "放电容量"
            Label150.Text = "充电电能"
            Label149.Text = "放电电能"

            '电池总能量 电池剩余能量
            Label55.Text = "电池总能量"
            Label52.Text = "电池剩余能量"
            '供电电压
            Label64.Text = "供电电压"

            'bms故障复位按钮
            Button1.Text = "BMS故障复位"
        ElseIf Language <> _Language.繁体中文 Then '英文
            '数据组
            Label36.Text = "BMS Status"
            ' The English branch sets the same controls as the Chinese branch. A caption added to
            ' only one branch keeps its previous text in the other language.
            Label12.Text = "SOC"
            Label28.Text = "Voltage"
            Label73.Text = "V"
            Label33.Text = "Current"
            Label78.Text = "A"
            Label19.Text = "SOH"
            Label72.Text = "%"
            Label23.Text = "Cycles"
            Label108.Text = "P+ Volt."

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
            '------------连接器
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
            Label110.Text = "Lower Limit DCHG Volt."
            Label112.Text = "V"
            '------------绝缘状态
            GroupBox12.Text = "Insulation"
            Label5.Text = "P Insulation Res."
            Label87.Text = "kΩ"
            Label4.Text = "N Insulation Res."
            Label90.Text = "kΩ"

            Label61.Text = "Environment Temp."
            '-----------累计功率
            GroupBox5.Text = "Total Power"
            Label8.Text = "Total Charge"
            Label51.Text = "kWh"
            Label11.Text = "Total Discharge"
            Label50.Text = "kWh"
            '------------累计容量
            GroupBox2.Text = "Total Capacity"
            Label135.Text = "Total Charge"
            Label63.Text = "Ah"
            Label134.Text = "Total Discharge"
            Label62.Text = "Ah"

            Label60.Text = "Date and Time"
            '=================
            GroupBox3.Text = "Inputs"
            ' These are the same GetStr calls as in the Chinese branch. With a non-Chinese
            ' language setting, GetStr returns entries from UseStr_E.
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            '=================
            GroupBox7.Text = "Outputs"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            BtnA_1.Text = "On"
            BtnA_2.Text = "On"
            BtnA_3.Text = "On"
            BtnA_4.Text = "On"
            BtnA_5.Text = "On"
            BtnA_6.Text = "On"
            BtnA_7.Text = "On"
            BtnA_8.Text = "On"
            BtnB_1.Text = "Off"
            BtnB_2.Text = "Off"
            BtnB_3.Text = "Off"
            BtnB_4.Text = "Off"
            BtnB_5.Text = "Off"
            BtnB_6.Text = "Off"
            BtnB_7.Text = "Off"
            BtnB_8.Text = "Off"
            '================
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
            Label57.Text = GetStr(UseStr.严重报警)
            Label10.Text = GetStr(UseStr.中度报警)
            Label1.Text = GetStr(UseStr.轻度报警)
            '电能
            GroupBox16.Text = "This Time"
            Label152.Text = "CHG Capacity"
            Label151.Text = "DCHG Capacity"
            Label150.Text = "CHG Energy"
            Label149.Text = "DCHG Energy"
            '电池总能量 电池剩余能量
            Label55.Text = "Total Batt. Energy"
            Label52.Text = "Remain Batt. Energy"
            '高压箱温度
            GroupBox4.Text = "High Press. box Temp."
            Label61.Text = "Temp. 1"
            Label128.Text = "Temp. 2"
            Label131.Text = "Temp. 3"
            Label138.Text = "Temp. 4"
            Label64.Text = "Supply Volt."

            'bms故障复位按钮
            Button1.Text = "BMU fault reset"
        End If
    End Sub

    ''' <summary>
    ''' Each value is the array position of its text in UseStr_C, UseStr_TW and UseStr_E, from 0 to
    ''' 19. Value 7 ("Main Positive Relay Closed" in English) sits between the inputs and outputs,
    ''' so outputs start at 8 and alarm levels at 16.
    ''' </summary>
    Private Enum UseStr As Integer
        可编程输入口1 = 0
        可编程输入口2 = 1
        可编程输入口3 = 2
        可编程输入口4 = 3
        可编程输入口5 = 4
        可编程输入口6 = 5
        可编程输入口7 = 6
        主正继电器闭合输入 = 7

        可编程输出口1 = 8
        可编程输出口2 = 9
        可编程输出口3 = 10
        可编程输出口4 = 11
        可编程输出口5 = 12
        可编程输出口6 = 13
        可编程输出口7 = 14
        可编程输出口8 = 15

        严重报警 = 16
        中度报警 = 17
        轻度报警 = 18
        无报警 = 19

    End Enum

    ''' <summary>
    ''' Three parallel 20-entry tables in Simplified Chinese, Traditional Chinese and English. An
    ''' entry added to one must be added at the same position in all three and in UseStr, or GetStr
    ''' returns a mismatched text.
    ''' </summary>
    Dim UseStr_C() As String = {"可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "可编程输入口5", "可编程输入口6", "可编程输入口7", "主正继电器闭合输入", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7", "可编程输出口8", "严重报警", "中度报警", "轻度报警", "无报警"}
    Dim UseStr_TW() As String = {"可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "可編程輸入口5", "可編程輸入口6", "可編程輸入口7", "主正繼電器閉合輸入", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "可編程輸出口8", "嚴重報警", "中度報警", "輕度報警", "無報警"}
    Dim UseStr_E() As String = {"Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "Input 6", "Input 7", "Main Positive Relay Closed", "Output 1", "Output 2", "Output 3", "Output 4", "Output 5", "Output 6", "Output 7", "Output 8", "Serious Alarm", "Moderate Alarm", "Mild Alarm", "No Alarm"}

    ''' <summary>
    ''' Returns the entry at the enum's numeric value from the current language's table. For
    ''' example, 严重报警 has value 16, so in English the result is UseStr_E(16), "Serious Alarm". A
    ''' value outside 0 to 19 would raise IndexOutOfRangeException.
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        If Language = _Language.简体中文 Then
            Return UseStr_C(_UseStr)
        ElseIf Language = _Language.繁体中文 Then
            ' Traditional Chinese has its own table here, although Linguister has no Traditional
            ' Chinese branch to call it from.
            Return UseStr_TW(_UseStr)
        Else
            ' Any language setting other than the two Chinese ones falls back to English, matching
            ' the English branch in Linguister.
            Return UseStr_E(_UseStr)
        End If
    End Function

    ''' <summary>
    ''' Pattern for every output button: RemoteContorlFlag holds the requested state (1 on, 0 off),
    ''' ComCmd.RemoteControl holds the channel (here 1), and WorkNum is set to 8. Each click
    ''' overwrites all three shared values, so two clicks before anything reads them leave only the
    ''' second request.
    ''' </summary>
    Private Sub Btn_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_1.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 1
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Off counterpart for channel 1: same channel and work number, but the flag is 0.
    ''' </summary>
    Private Sub Btn_12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_1.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 1
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' Despite its name, this handles BtnA_2 and requests output 2 on.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_2.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 2
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnB_2 and requests output 2 off.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_2.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 2
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' Handles BtnA_3: channel 3, flag 1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_3.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 3
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnB_3: channel 3, flag 0.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_3.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 3
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnA_4: channel 4, flag 1.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_4.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 4
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnB_4: channel 4, flag 0.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_4.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 4
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnA_5: channel 5, flag 1.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_5.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnB_5: channel 5, flag 0.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_5.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' Handles BtnA_6: channel 6, flag 1.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_6.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 6
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnB_6: channel 6, flag 0.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_6.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 6
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' Handles BtnA_7: channel 7, flag 1.
    ''' </summary>
    Private Sub Button22_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_7.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 7
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnB_7: channel 7, flag 0.
    ''' </summary>
    Private Sub Button23_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_7.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 7
        WorkNum = 8
    End Sub


    ''' <summary>
    ''' Shows both buttons of a pair when Index is 9 and hides both for any other value, so the two
    ''' buttons always share one visibility.
    ''' </summary>
    Private Sub RemoteOutput(ByVal Index As UInt16, ByVal btn1 As Button, ByVal btn2 As Button)
        If Index = 9 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Output 8 on, following the same three-field pattern as the other output buttons.
    ''' </summary>
    Private Sub BtnA_8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_8.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 8
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Output 8 off: channel 8 with flag 0.
    ''' </summary>
    Private Sub BtnB_8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_8.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 8
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' The fault reset reuses the output-command fields with channel 9 and flag 1, so it follows
    ''' the same request path as the output buttons. It needs no off counterpart, because the flag
    ''' is always 1.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 9
        WorkNum = 8
    End Sub
End Class
