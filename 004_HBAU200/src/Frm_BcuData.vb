' Shows live battery data, a set of programmable input and output ports, and alarm levels on one
' form, with captions in Simplified Chinese, Traditional Chinese or English. Load turns on Timer1
' and resets flags on the shared ComCmd object. It then calls Linguister, which writes every
' caption. Port and alarm captions come through GetStr, which reads one of three parallel string
' arrays using a UseStr position. The paired On/Off buttons for output ports 1 to 7 only write a
' request into the shared Common and ComCmd state. RemoteOutput shows or hides such a button pair
' depending on a status value passed to it.
Imports System.Windows.Forms
Imports NorleNix
Partial Public Class Frm_BcuData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label134 to Label137 are the daily and total charge and discharge captions inside the
    ''' capacity group box (GroupBox2), and Linguister sets them in all three languages.
    ''' </summary>
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    ''' <summary>
    ''' LabelIn4 captions the fourth programmable input, and Linguister fills it through GetStr
    ''' rather than with a literal string.
    ''' </summary>
    Friend WithEvents LabelIn4 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button1 is only given its caption here; the Click handlers below are tied to the BtnA_n and
    ''' BtnB_n buttons, not to it.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIn4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' InitializeComponent must run before anything else, because Load and Linguister read and
    ''' write these controls and would hit Nothing references otherwise.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds the level-1 alarm caption copied from Label57 during Load, after Linguister has run,
    ''' so it stores the text in the chosen language rather than the designer default.
    ''' </summary>
    Private Labellv1FaultAlarm As String
    ''' <summary>
    ''' Copy of Label10's localized level-2 alarm caption, taken at the same point in Load as the
    ''' level-1 copy.
    ''' </summary>
    Private Labellv2FaultAlarm As String
    ''' <summary>
    ''' Copy of Label1's localized level-3 alarm caption, taken at the same point in Load.
    ''' </summary>
    Private Labellv3FaultAlarm As String
#Region "多语言"
    ''' <summary>
    ''' The position of each member is used directly as an array index into UseStr_C, UseStr_TW and
    ''' UseStr_E, so the 16 members must stay in the same order as the 16 strings in each array. For
    ''' example, 主正继电器闭合输入 is position 4, which selects "Main Positive Relay Closed" in the English
    ''' array.
    ''' </summary>
    Private Enum UseStr
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        主正继电器闭合输入

        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        可编程输出口7
        一级故障报警
        二级故障报警
        三级故障报警
        无报警
    End Enum
    ''' <summary>
    ''' These three arrays are parallel tables. A new UseStr member needs a string at the same
    ''' position in all three arrays, or GetStr will return the wrong caption or run past the end of
    ''' a shorter array.
    ''' </summary>
    Private UseStr_C() As String = {"可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "主正继电器闭合输入", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7", "一级故障报警", "二级故障报警", "三级故障报警", "无报警"}
    Private UseStr_TW() As String = {"可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "主正繼電器閉合輸入", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "一級故障報警", "二級故障報警", "三級故障報警", "無報警"}
    ''' <summary>
    ''' The English table is also the fallback: GetStr uses it for any language setting other than
    ''' the two Chinese ones.
    ''' </summary>
    Private UseStr_E() As String = {"Input 1", "Input 2", "Input 3", "Input 4", "Main Positive Relay Closed", "Output 1", "Output 2", "Output 3", "Output 4", "Output 5", "Output 6", "Output 7", "Level 1 Fault Alarm", "Level 2 Fault Alarm", "Level 3 Fault Alarm", "No Alarm"}
#End Region

    ''' <summary>
    ''' The order of steps matters. Linguister must run before the alarm captions are copied, and
    ''' Label49, Label12 and Label13 are moved onto PictureBox1 only after their positions are final
    ''' in form layout.
    ''' </summary>
    Private Sub FrmBcuData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A Windows Forms timer raises Tick through the message loop on the UI thread, so its
        ' first tick cannot come before this Load handler finishes setting the ComCmd values
        ' below.
        Me.Timer1.Enabled = True
        ' These three assignments put the shared ComCmd object into a known state each time the
        ' form loads: RMonitorConfig set, OnCommunicationSet cleared, and the times counter back
        ' at zero.
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        ' This call sets the text of Label57, Label10 and Label1, which the following lines copy,
        ' so it has to come first.
        Linguister()

        ' Gives keyboard focus to CheckBox1 when the form opens, so no button has focus initially.
        CheckBox1.Focus()

        ' These copies take whatever Linguister wrote, such as "Level 1 Fault Alarm" when the
        ' language is English.
        Labellv1FaultAlarm = Label57.Text
        Labellv2FaultAlarm = Label10.Text
        Labellv3FaultAlarm = Label1.Text

        ' The label is placed on the picture box so that its transparent background shows the
        ' picture instead of the form. Left and Top are in the old parent's coordinates, so
        ' PictureBox1's offset is subtracted. For example, a label at (120, 80) over a picture box
        ' at (100, 50) ends up at (20, 30). This is only correct when the label and PictureBox1
        ' started with the same parent.
        Label13.Parent = PictureBox1
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Location = New Point(Label13.Left - PictureBox1.Left, Label13.Top - PictureBox1.Top)

        ' Same reparenting and coordinate shift as Label13; it must run exactly once, because a
        ' second pass would subtract the offset again.
        Label12.Parent = PictureBox1
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Location = New Point(Label12.Left - PictureBox1.Left, Label12.Top - PictureBox1.Top)

        ' Same treatment for Label49, so all three overlaid labels sit on the picture at their
        ' designed spots.
        Label49.Parent = PictureBox1
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Location = New Point(Label49.Left - PictureBox1.Left, Label49.Top - PictureBox1.Top)

    End Sub

    ''' <summary>
    ''' Writes every caption in a single pass, using one branch per language. Plain captions are
    ''' literal strings, while the port and alarm captions go through GetStr, which repeats the same
    ''' language test. Any language value other than the two Chinese ones falls to the English
    ''' branch.
    ''' </summary>
    Private Sub Linguister()
        ' Simplified Chinese branch; here GetStr reads from UseStr_C.
        If Common.Language = Common._Language.简体中文 Then 'chinese
            'Main Form

            Label36.Text = "BMS状态"

            Label12.Text = "SOC"
            Label28.Text = "总电压"
            Label33.Text = "电流"

            Label19.Text = "SOH"
            Label23.Text = "循环次数"

            Label108.Text = "充电侧电压"


            Label15.Text = "最高电压"
            Label37.Text = "编号"
            Label14.Text = "最低电压"
            Label38.Text = "编号"
            Label24.Text = "平均电压"
            Label25.Text = "压差"
            Label2.Text = "在线电池个数"

            Label17.Text = "最高温度"
            Label44.Text = "编号"
            Label16.Text = "最低温度"
            Label43.Text = "编号"
            Label26.Text = "平均温度"
            Label27.Text = "温度差"
            Label3.Text = "在线温感个数"

            GroupBox1.Text = "连接器"
            Label126.Text = "最高温度"
            Label124.Text = "编号"

            Label31.Text = "最大充电电流" 'Maxinum Charge Current
            Label30.Text = "最大放电电流" 'Maxinum Discharge Current
            Label29.Text = "充电电压上限"

            GroupBox12.Text = "绝缘状态"
            Label5.Text = "正极绝缘阻值"
            Label4.Text = "负极绝缘阻值"

            Label61.Text = "环境温度"

            GroupBox5.Text = "累计电能"
            Label7.Text = "日充电"
            Label6.Text = "日放电"
            Label8.Text = "累计充电"
            Label11.Text = "累计放电"

            GroupBox2.Text = "累计容量"
            Label137.Text = "日充电"
            Label136.Text = "日放电"
            Label135.Text = "累计充电"
            Label134.Text = "累计放电"

            Label60.Text = "模块时间"

            GroupBox3.Text = "输入口"
            ' The input captions come from the string tables instead of literals, so the same
            ' GetStr lookup serves all three branches.
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)

            GroupBox7.Text = "输出口"
            ' Output ports 1 to 7 match the BtnA_n and BtnB_n pairs, whose handlers send the same
            ' port number n.
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)

            ' The "on" caption for each output port; its handler sets RemoteContorlFlag to 1.
            BtnA_1.Text = "输出"
            BtnA_2.Text = "输出"
            BtnA_3.Text = "输出"
            BtnA_4.Text = "输出"
            BtnA_5.Text = "输出"
            BtnA_6.Text = "输出"
            BtnA_7.Text = "输出"

            ' The "off" caption for each output port; its handler sets RemoteContorlFlag to 0.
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
            Label53.Text = "硬件版本："
            Label9.Text = "发布日期："

            Label116.Text = "SD卡"
            Label118.Text = "剩余容量"
            Label122.Text = "总容量"


            GroupBox8.Text = "报警"
            ' Load copies these three alarm captions into the Labellv fields right after this
            ' method returns.
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)

            Button1.Text = "均衡手动开启"
            Label127.Text = "是否允许合闸"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            Label36.Text = "BMS状态"

            Label12.Text = "SOC"
            Label28.Text = "总电压"
            Label33.Text = "电流"

            Label19.Text = "SOH"
            Label23.Text = "循环次数"

            Label108.Text = "充电侧电压"


            Label15.Text = "最高电压"
            Label37.Text = "编号"
            Label14.Text = "最低电压"
            Label38.Text = "编号"
            Label24.Text = "平均电压"
            Label25.Text = "压差"
            Label2.Text = "在线电池个数"

            Label17.Text = "最高温度"
            Label44.Text = "编号"
            Label16.Text = "最低温度"
            Label43.Text = "编号"
            Label26.Text = "平均温度"
            Label27.Text = "温度差"
            Label3.Text = "在线温感个数"

            GroupBox1.Text = "连接器"
            Label126.Text = "最高温度"
            Label124.Text = "编号"

            ' The limit captions in this branch use different wording from the Simplified branch,
            ' so each branch has to be edited on its own when captions change.
            Label31.Text = "充电最高限制电流"
            Label30.Text = "放电最高限制电流"
            Label29.Text = "充电最高截止电压"

            GroupBox12.Text = "绝缘状态"
            Label5.Text = "正极绝缘阻值"
            Label4.Text = "负极绝缘阻值"

            Label61.Text = "环境温度"

            GroupBox5.Text = "累计电能"
            Label7.Text = "日充电"
            Label6.Text = "日放电"
            Label8.Text = "累计充电"
            Label11.Text = "累计放电"

            GroupBox2.Text = "累计容量"
            Label137.Text = "日充电"
            Label136.Text = "日放电"
            Label135.Text = "累计充电"
            Label134.Text = "累计放电"

            Label60.Text = "模块时间"

            GroupBox3.Text = "输入口"
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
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
            Label53.Text = "硬件版本："
            Label9.Text = "发布日期："

            Label116.Text = "SD卡"
            Label118.Text = "剩余容量"
            Label122.Text = "總容量"


            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)


            Button1.Text = "均衡手動開啟"
            Label127.Text = "是否允許合閘"

        Else
            'Main Form

            Label36.Text = "BMS Status"


            Label28.Text = "Voltage"
            Label33.Text = "Current"

            Label19.Text = "SOH"
            Label23.Text = "Cycles"


            Label108.Text = "Charge Side Volt."


            Label15.Text = "Max Volt."
            Label37.Text = "Num"
            Label14.Text = "Min Volt."
            Label38.Text = "Num"
            Label24.Text = "Average"
            Label25.Text = "Volt. Diff."
            Label2.Text = "Online Cell"

            Label17.Text = "Max Temp."
            Label44.Text = "Num"
            Label16.Text = "Min Temp."
            Label43.Text = "Num"
            Label26.Text = "Average"
            Label27.Text = "Temp. Diff."
            Label3.Text = "Online Temp. Sensor"

            GroupBox1.Text = "Connector"
            Label126.Text = "Max Temp."
            Label124.Text = "Num"

            ' The button captions in this branch are "On" and "Off", matching the flag values 1
            ' and 0 that the handlers set.
            Label31.Text = "Maxinum Charge Current"
            Label30.Text = "Maxinum Discharge Cur."
            Label29.Text = "Upper Limit CHG Volt."


            GroupBox12.Text = "Insulation"
            Label5.Text = "P Insulation Res."
            Label4.Text = "N Insulation Res."
            Label61.Text = "Environment Temp."

            GroupBox5.Text = "Total Power"
            Label7.Text = "Daily Charge"
            Label6.Text = "Daily Discharge"
            Label8.Text = "Total Charge"
            Label11.Text = "Total Discharge"

            GroupBox2.Text = "Total Capacity"
            Label137.Text = "Daily Charge"
            Label136.Text = "Daily Discharge"
            Label135.Text = "Total Charge"
            Label134.Text = "Total Discharge"

            Label60.Text = "Date and Time"

            GroupBox3.Text = "Inputs"
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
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
            Label53.Text = "Hardware Version:"
            Label9.Text = "Issue Date:"

            Label116.Text = "SD Card"
            Label118.Text = "Remaining Capacity"
            Label122.Text = "Total Capacity"

            GroupBox8.Text = "Alarm"

            ' The same GetStr calls as in the other branches; here they resolve to the English
            ' table.
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)


            Button1.Text = "Balanced Manual Start"
            Label127.Text = "Whether Close Is Allowed"
        End If
    End Sub


    ''' <summary>
    ''' Turns the enum value into its integer position and indexes the table for the current
    ''' language. For example, UseStr.可编程输出口3 is position 7, which gives "Output 3" in English. A
    ''' value outside 0 to 15 would raise IndexOutOfRangeException.
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        If Common.Language = Common._Language.简体中文 Then
            Return UseStr_C(_UseStr)
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If

    End Function

    ''' <summary>
    ''' Each output port has an On/Off pair of handlers. Each one sets three shared values and does
    ''' nothing else directly: RemoteContorlFlag is 1 for BtnA_n or 0 for BtnB_n,
    ''' ComCmd.RemoteControl is the port number n, and Common.WorkNum is 8.
    ''' </summary>
    Private Sub Btn_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_1.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 1
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' Off for port 1: the same port number and WorkNum as the On handler above, but with the flag
    ''' at 0.
    ''' </summary>
    Private Sub Btn_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_1.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 1
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' The handler names do not follow the buttons; the Handles clause decides which button runs
    ''' it, and here that is BtnA_2, which asks for port 2 on.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_2.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 2
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnB_2 and asks for port 2 off.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_2.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 2
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnA_3 and asks for port 3 on.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_3.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 3
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnB_3 and asks for port 3 off.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_3.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 3
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnA_4 and asks for port 4 on.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_4.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 4
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnB_4 and asks for port 4 off.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_4.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 4
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnA_5 and asks for port 5 on.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_5.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 5
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnB_5 and asks for port 5 off.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_5.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 5
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' Handles BtnA_6 and asks for port 6 on.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_6.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 6
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnB_6 and asks for port 6 off.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_6.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 6
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnA_7 and asks for port 7 on, the highest port these buttons reach.
    ''' </summary>
    Private Sub Button22_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_7.Click
        Common.RemoteContorlFlag = 1
        ComCmd.RemoteControl = 7
        Common.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Handles BtnB_7 and asks for port 7 off.
    ''' </summary>
    Private Sub Button23_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_7.Click
        Common.RemoteContorlFlag = 0
        ComCmd.RemoteControl = 7
        Common.WorkNum = 8
    End Sub

    ''' <summary>
    ''' Shows both buttons of a pair only when Index equals 9, and hides them for any other value.
    ''' For example, Index 9 makes the pair visible, while 0 or 8 hides it.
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


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
