' Runs a monitoring form. On load it puts the shared ComCmd state into remote-monitor
' configuration mode, localizes the captions and fills the version labels, and on close it takes
' that mode off again. Most captions are literals in Linguister, but the programmable input,
' output and fault-alarm captions come from GetStr, which picks a per-language source by UseStr
' member. Each On/Off button pair writes an output number into ComCmd.RemoteControl, a 1 or 0 into
' RemoteContorlFlag and 8 into WorkNum. The handlers only set these shared values. RemoteOutput
' shows or hides a button pair depending on an index.
Imports NorleNix.Common

Partial Public Class Frm_BAUData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: Linguister must run before the three alarm captions are copied into the
    ''' Labellv*FaultAlarm fields, so those fields get the localized GetStr text rather than the
    ''' designer text.
    ''' </summary>
    Private Sub FrmBcuData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
        ' RMonitorConfig is set True here and set back to False in FrmBcuData_FormClosed, so the
        ' shared flag follows this form's lifetime.
        ComCmd.RMonitorConfig = True
        ' OnCommunicationSet and the times counter are reset on every opening, so each session
        ' starts from the same shared state.
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        Call Linguister()
        ' The five version labels copy values already held in the shared ContrMonitor* fields;
        ' nothing in this file updates them after load.
        Label75.Text = ContrMonitorName
        Label66.Text = ContrMonitorSofVersion
        Label59.Text = ContrMonitorSofVersionDate
        Label58.Text = ContrMonitorHardVersion
        Label54.Text = ContrMonitorHardVersionDate
        CheckBox1.Focus()
        ' The fields capture whatever Linguister has just written into Label57, Label10 and
        ' Label1, which are the level one, two and three alarm captions in the current language.
        Labellv1FaultAlarm = Label57.Text
        Labellv2FaultAlarm = Label10.Text
        Labellv3FaultAlarm = Label1.Text


        ' Reparenting onto PictureBox1 lets the transparent background show the picture instead of
        ' the form. Location must then be changed from form coordinates to picture coordinates.
        ' For example, a label at (120, 80) over a picture at (100, 50) becomes (20, 30). Left and
        ' Top still hold the form-relative values at this point, because changing Parent does not
        ' move the label.
        Label13.Parent = PictureBox1
        Label13.BackColor = Color.Transparent
        Label13.Location = New System.Drawing.Point(Label13.Left - PictureBox1.Left, Label13.Top - PictureBox1.Top)

        ' The same conversion is applied to Label12, the SOC caption. The subtraction assumes the
        ' label is still form-relative, so running it a second time would shift the label by the
        ' picture offset again.
        Label12.Parent = PictureBox1
        Label12.BackColor = Color.Transparent
        Label12.Location = New System.Drawing.Point(Label12.Left - PictureBox1.Left, Label12.Top - PictureBox1.Top)

        ' Label49 is moved onto the picture in the same way.
        Label49.Parent = PictureBox1
        Label49.BackColor = Color.Transparent
        Label49.Location = New System.Drawing.Point(Label49.Left - PictureBox1.Left, Label49.Top - PictureBox1.Top)

    End Sub

    ''' <summary>
    ''' Sets every caption for the current Language. Simplified Chinese takes the first branch. Any
    ''' language other than Simplified or Traditional Chinese gets English. Traditional Chinese
    ''' keeps its static captions as designed and sets only the captions read through GetStr.
    ''' </summary>
    Private Sub Linguister()
        ' The Simplified Chinese branch writes group box and fixed label captions as literals. The
        ' twelve inputs, ten outputs and three alarm labels go through GetStr, so their wording
        ' comes from the per-language source that GetStr selects.
        If Language = _Language.简体中文 Then
            Label36.Text = "系统状态"
            Label12.Text = "SOC"
            Label28.Text = "总电压"
            Label33.Text = "总电流"
            Label19.Text = "SOH"
            Label108.Text = "HBCU个数"
            Label52.Text = "系统额定容量"
            Label15.Text = "最高电压"
            Label37.Text = "编号"
            Label14.Text = "最低电压"
            Label38.Text = "编号"
            Label24.Text = "平均电压"
            Label25.Text = "簇间电压差"
            Label23.Text = "簇间电流差"
            Label17.Text = "最高温度"
            Label44.Text = "编号"
            Label16.Text = "最低温度"
            Label43.Text = "编号"
            Label61.Text = "环境温度01"
            Label106.Text = "环境温度02"
            Label31.Text = "最大放电电流"
            Label30.Text = "最大充电电流"
            Label29.Text = "最大放电功率"
            Label110.Text = "最大充电功率"
            GroupBox2.Text = "电池簇"
            Label7.Text = "总簇数"
            Label118.Text = "并机簇数"
            Label113.Text = "平均循环次数"
            Label122.Text = "单簇电池数"
            Label116.Text = "充电截止电压"

            ' The ranges in the group captions match the counts below: twelve input labels and ten
            ' output labels.
            GroupBox3.Text = "输入口(1-12)"
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            LabelIn8.Text = GetStr(UseStr.可编程输入口8)
            LabelIn9.Text = GetStr(UseStr.可编程输入口9)
            LabelIn10.Text = GetStr(UseStr.可编程输入口10)
            LabelIn11.Text = GetStr(UseStr.可编程输入口11)
            LabelIn12.Text = GetStr(UseStr.可编程输入口12)

            GroupBox7.Text = "输出口(1-10)"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            LabelOut9.Text = GetStr(UseStr.可编程输出口9)
            LabelOut10.Text = GetStr(UseStr.可编程输出口10)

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

            ' The cumulative energy, insulation, alarm, version and SD card captions follow in the
            ' same group order in the English branch.
            GroupBox5.Text = "累计电能"
            Label8.Text = "累计充电"
            Label11.Text = "累计放电"

            GroupBox12.Text = "绝缘"
            Label5.Text = "正极绝缘阻值"
            Label4.Text = "负极绝缘阻值"
            Label45.Text = "系统绝缘阻值"
            Label70.Text = "均衡状态"

            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)

            Label60.Text = "模块时间"
            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件发布日期："

            Label115.Text = "SD卡"
            Label98.Text = "剩余容量"
            Label83.Text = "总容量"
        ElseIf Language <> _Language.繁体中文 Then
            Label36.Text = "System Status"
            Label12.Text = "SOC"
            Label28.Text = "Voltage"
            Label33.Text = "Current"
            Label19.Text = "SOH"
            Label108.Text = "HBCU Num"
            Label52.Text = "Rated Capacity"
            Label15.Text = "Max Volt."
            Label37.Text = "Num"
            Label14.Text = "Min Volt."
            Label38.Text = "Num"
            Label24.Text = "Average"
            Label25.Text = "Volt. Diff."
            Label23.Text = "Cur. Diff."
            Label17.Text = "Max Temp."
            Label44.Text = "Num"
            Label16.Text = "Min Temp."
            Label43.Text = "Num"
            Label61.Text = "Environment Temp. 01"
            Label106.Text = "Environment Temp. 02"
            Label31.Text = "Maxinum Discharge Cur."
            Label30.Text = "Maxinum Charge Current"
            Label29.Text = "Maxinum Discharge Power"
            Label110.Text = "Maxinum Charge Power"
            GroupBox2.Text = "Battery Cluster"
            Label7.Text = "Total Num"
            Label118.Text = "Parallel Cluster Num"
            Label113.Text = "Aver. Cycle Times"
            Label122.Text = "Battery Num"
            Label116.Text = "Limit CHG Volt."

            GroupBox3.Text = "Inputs(1-12)"
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            LabelIn8.Text = GetStr(UseStr.可编程输入口8)
            LabelIn9.Text = GetStr(UseStr.可编程输入口9)
            LabelIn10.Text = GetStr(UseStr.可编程输入口10)
            LabelIn11.Text = GetStr(UseStr.可编程输入口11)
            LabelIn12.Text = GetStr(UseStr.可编程输入口12)

            GroupBox7.Text = "Outputs(1-10)"
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            LabelOut9.Text = GetStr(UseStr.可编程输出口9)
            LabelOut10.Text = GetStr(UseStr.可编程输出口10)

            ' The On buttons here match the click handlers below that set RemoteContorlFlag to 1;
            ' the Off buttons match those that set it to 0.
            BtnA_1.Text = "On"
            BtnA_2.Text = "On"
            BtnA_3.Text = "On"
            BtnA_4.Text = "On"
            BtnA_5.Text = "On"
            BtnA_6.Text = "On"
            BtnA_7.Text = "On"
            BtnA_8.Text = "On"
            BtnA_9.Text = "On"
            BtnA_10.Text = "On"

            BtnB_1.Text = "Off"
            BtnB_2.Text = "Off"
            BtnB_3.Text = "Off"
            BtnB_4.Text = "Off"
            BtnB_5.Text = "Off"
            BtnB_6.Text = "Off"
            BtnB_7.Text = "Off"
            BtnB_8.Text = "Off"
            BtnB_9.Text = "Off"
            BtnB_10.Text = "Off"

            GroupBox5.Text = "Total Power"
            Label8.Text = "Total Charge"
            Label11.Text = "Total Discharge"

            GroupBox12.Text = "Insulation"
            Label5.Text = "P Insulation Res."
            Label4.Text = "N Insulation Res."
            Label45.Text = "System Insulation Res."
            Label70.Text = "Balanced"

            GroupBox8.Text = "Alarm"
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)

            ' Label60 is the module date/time caption, and Label76 through Label9 caption the five
            ' version values filled in at load.
            Label60.Text = "Date and Time"
            GroupBox9.Text = "Version Information"
            Label76.Text = "Module Name:"
            Label77.Text = "Software Version:"
            Label20.Text = "Software Issue Date:"
            Label53.Text = "Hardware Version:"
            Label9.Text = "Hardware Issue Date:"

            Label115.Text = "SD Card"
            Label98.Text = "Remaining Capacity"
            Label83.Text = "Total Capacity"
        ElseIf Language = _Language.繁体中文 Then
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            LabelIn8.Text = GetStr(UseStr.可编程输入口8)
            LabelIn9.Text = GetStr(UseStr.可编程输入口9)
            LabelIn10.Text = GetStr(UseStr.可编程输入口10)
            LabelIn11.Text = GetStr(UseStr.可编程输入口11)
            LabelIn12.Text = GetStr(UseStr.可编程输入口12)

            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            LabelOut9.Text = GetStr(UseStr.可编程输出口9)
            LabelOut10.Text = GetStr(UseStr.可编程输出口10)

            ' The alarm captions are refreshed in this branch too, so the Labellv*FaultAlarm
            ' fields copied at load still receive GetStr text.
            Label57.Text = GetStr(UseStr.一级故障报警)
            Label10.Text = GetStr(UseStr.二级故障报警)
            Label1.Text = GetStr(UseStr.三级故障报警)
        End If
    End Sub

    ''' <summary>
    ''' Clears the monitor-config flag set at load, so the shared ComCmd state no longer shows this
    ''' form's mode once it has closed.
    ''' </summary>
    Private Sub FrmBcuData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Members are numbered from 0 in declaration order, and these numbers are what GetStr passes
    ''' on. Inputs 1 to 12 are 0 to 11, 主正继电器闭合输入 is 12, outputs 1 to 10 are 13 to 22, the three
    ''' fault alarms are 23 to 25 and 无报警 is 26. Inserting or reordering members shifts every later
    ''' value, so any per-language source indexed by position must keep the same order.
    ''' </summary>
    Private Enum UseStr
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
        可编程输入口7
        可编程输入口8
        可编程输入口9
        可编程输入口10
        可编程输入口11
        可编程输入口12
        主正继电器闭合输入
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        可编程输出口7
        可编程输出口8
        可编程输出口9
        可编程输出口10
        一级故障报警
        二级故障报警
        三级故障报警
        无报警
    End Enum
    ''' <summary>
    ''' Picks the source from the shared Language value and passes the enum member, whose underlying
    ''' integer is its declaration position. For example, 二级故障报警 becomes 24. Any language other than
    ''' Simplified or Traditional Chinese falls through to UseStr_E, the same fallback that
    ''' Linguister uses.
    ''' </summary>
    Private Function GetStr(_UseStr As UseStr) As String
        If Language = _Language.简体中文 Then
            Return UseStr_C(_UseStr)
        ElseIf Language = _Language.繁体中文 Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If
    End Function

    ''' <summary>
    ''' All twenty handlers below follow one pattern. The A button sets RemoteContorlFlag to 1 and
    ''' the B button sets it to 0. ComCmd.RemoteControl carries the output number, which equals the
    ''' button suffix (1 to 10). WorkNum is set to 8 in every case.
    ''' </summary>
    Private Sub Btn_11_Click(sender As Object, e As EventArgs) Handles BtnA_1.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 1
        ' WorkNum is the same 8 for every output and both states, so only RemoteControl and
        ' RemoteContorlFlag tell one request from another.
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' This is the Off handler for output 1: it writes the same output number as the On handler but
    ''' clears the flag to 0.
    ''' </summary>
    Private Sub Btn_12_Click(sender As Object, e As EventArgs) Handles BtnB_1.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 1
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' From here on the handler names do not follow the button numbers (Button1 handles BtnA_2).
    ''' Only the Handles clause decides which button triggers each handler.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BtnA_2.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 2
        WorkNum = 8
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BtnB_2.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 2 '取消远程控制
        WorkNum = 8
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BtnA_3.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 3
        WorkNum = 8
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles BtnB_3.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 3 '取消远程控制
        WorkNum = 8
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles BtnA_4.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 4
        WorkNum = 8
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles BtnB_4.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 4 '取消远程控制
        WorkNum = 8
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles BtnA_5.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles BtnB_5.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 5 '取消远程控制
        WorkNum = 8
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles BtnA_6.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 6
        WorkNum = 8
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles BtnB_6.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 6 '取消远程控制
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Button22 and Button23 handle output 7, again bound only through the Handles clause.
    ''' </summary>
    Private Sub Button22_click(sender As Object, e As EventArgs) Handles BtnA_7.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 7
        WorkNum = 8
    End Sub

    Private Sub Button23_click(sender As Object, e As EventArgs) Handles BtnB_7.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 7 '取消远程控制
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' From output 8 onward the handler names match their buttons.
    ''' </summary>
    Private Sub BtnA_8_Click(sender As Object, e As EventArgs) Handles BtnA_8.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 8
        WorkNum = 8
    End Sub

    Private Sub BtnB_8_Click(sender As Object, e As EventArgs) Handles BtnB_8.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 8 '取消远程控制
        WorkNum = 8
    End Sub

    Private Sub BtnA_9_Click(sender As Object, e As EventArgs) Handles BtnA_9.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 9
        WorkNum = 8
    End Sub

    Private Sub BtnB_9_Click(sender As Object, e As EventArgs) Handles BtnB_9.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 9 '取消远程控制
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Output 10 is the highest number written to RemoteControl, which matches the "Outputs(1-10)"
    ''' caption.
    ''' </summary>
    Private Sub BtnA_10_click(sender As Object, e As EventArgs) Handles BtnA_10.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 10
        WorkNum = 8
    End Sub

    Private Sub BtnB_10_click(sender As Object, e As EventArgs) Handles BtnB_10.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 10 '取消远程控制
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Both buttons always share one visibility. Index 11 shows the pair, and any other value hides
    ''' it: 10 or 0 gives two hidden buttons.
    ''' </summary>
    Private Sub RemoteOutput(Index As UShort, btn1 As Button, btn2 As Button)
        If Index = 11 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub
End Class
