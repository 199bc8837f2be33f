' Translates the captions of a monitoring form into one of three languages and turns each
' control-button click into a pending remote command. Captions come either from literal strings
' repeated in each language branch or from GetStr, which indexes one of three string tables by a
' UseStr member's ordinal. Load starts Timer1, raises ComCmd.RMonitorConfig, resets
' OnCommunicationSet and times, and fills the captions and version labels; FormClosed lowers
' RMonitorConfig again. Every command handler writes RemoteContorlFlag and ComCmd.RemoteControl
' and then sets WorkNum to 8. None of these handlers touches the serial port itself.
Imports NorleNix.Common
Imports System.IO.Ports

Partial Public Class frmWatch880
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members keep the default ordinals counting up from 0, and GetStr uses that ordinal as the
    ''' index into UseStr_C, UseStr_TW and UseStr_E, so the order here must match those tables entry
    ''' for entry. For example, 主用 is 0 and 一路电压正常 is 3, so that caption is element 3 of the chosen
    ''' table. Inserting or moving a member shifts the caption of every member after it.
    ''' </summary>
    Private Enum UseStr
        主用
        备用
        警告报警
        一路电压正常
        一路合闸指示
        二路电压正常
        二路合闸指示
        市电
        交流油机
        直流油机
        油机1运行异常
        油机2运行异常
        开关转换失败
        开关量1严重故障输入
        开关量2严重故障输入
        开关量3严重故障输入
        一路电压不平衡
        一路电压异常
        二路电压不平衡
        二路电压异常
        油机1故障
        油机2故障
        油机1停机失败
        油机2停机失败
        开关量1告警输入
        开关量2告警输入
        开关量3告警输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
        可编程输入口7
        可编程输入口8
        开关脱扣
        故障报警
        S1负载过流警告
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        S1合闸失败
        S1分闸失败
        S2合闸失败
        S2分闸失败
        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障报警
        S1发电机组故障
        S2发电机组故障
        开关脱扣报警
        同步失败故障
        MS1开关合闸状态
        MS2开关合闸状态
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
        可编程输出口11
        可编程输出口12
        LO输出
        NO输出
        手动
        自动
        S1合闸
        S1分闸
        S1主用
        报警复位
        发电机组1开机
        发电机组1停机
        发电机组2开机
        发电机组2停机
        S2合闸
        S2分闸
        S2主用
        同侧电源并联警告
        旁路S1开关合闸状态
        旁路S2开关合闸状态
        旁路S1合闸控制输出
        旁路S2合闸控制输出
        分闸
        主旁路开关选择
    End Enum

    ''' <summary>
    ''' One handler serves both LEDs and picks the caption by comparing the sender's Name, which is
    ''' late-bound through Object. A sender matching neither name would get an empty tooltip. The
    ''' text is fetched through GetStr on every hover, so it follows the current language.
    ''' </summary>
    Private Sub PicLed2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed1.MouseEnter, PicLed3.MouseEnter
        Dim toolStr As String = ""
        Select Case sender.name
            Case PicLed1.Name
                toolStr = GetStr(UseStr.一路电压正常)
            Case PicLed3.Name
                toolStr = GetStr(UseStr.二路电压正常)
        End Select
        ToolTip1.SetToolTip(sender, toolStr)
    End Sub
    ''' <summary>
    ''' Pairs with the MouseEnter handler on the same two LEDs and hides the tooltip as soon as the
    ''' pointer leaves.
    ''' </summary>
    Private Sub PicLed4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed1.MouseLeave, PicLed3.MouseLeave
        ToolTip1.Hide(sender)
    End Sub
    ''' <summary>
    ''' Undoes the flag that Load sets, so RMonitorConfig goes back to False once this form closes.
    ''' </summary>
    Private Sub frmWatch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ComCmd.RMonitorConfig = False
    End Sub

    Private Sub frmWatch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' RMonitorConfig is raised here and cleared in FormClosed, bracketing the form's lifetime;
        ' OnCommunicationSet and times are put back to False and 0 on every load.
        ComCmd.RMonitorConfig = True

        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0

        ' Captions are filled before the version labels, which copy module-level values rather
        ' than anything read from the device here.
        Linguister()
        Label75.Text = ContrMonitorName
        Label66.Text = ContrMonitorSofVersion
        Label59.Text = ContrMonitorSofVersionDate
        Label58.Text = ContrMonitorHardVersion
        Label54.Text = ContrMonitorHardVersionDate

        ' Gives CheckBox1 the initial focus; Panel1's MouseEnter handler later returns focus to
        ' the same control.
        CheckBox1.Focus()
    End Sub
    ''' <summary>
    ''' Sets every caption for the current Language in one of three branches; any value other than
    ''' the two Chinese ones falls through to the English branch. Literal strings are repeated in
    ''' each branch, so a new label must be added to all three, while captions taken from GetStr
    ''' already follow the language on their own.
    ''' </summary>
    Private Sub Linguister()
        Button11.Text = GetStr(UseStr.手动)
        Button12.Text = GetStr(UseStr.自动)
        ' ButtonB1 and ButtonM1 both show the S1合闸 caption, yet their handlers send different
        ' codes, 31 and 1, so the caption alone does not tell the two apart; ButtonBO/ButtonMO and
        ' ButtonB2/ButtonM2 repeat this.
        ButtonB1.Text = GetStr(UseStr.S1合闸)
        ButtonBO.Text = GetStr(UseStr.分闸)
        ButtonB2.Text = GetStr(UseStr.S2合闸)
        ButtonM1.Text = GetStr(UseStr.S1合闸)
        ButtonMO.Text = GetStr(UseStr.分闸)
        ButtonM2.Text = GetStr(UseStr.S2合闸)
        Button14.Text = GetStr(UseStr.S1主用)
        Button21.Text = GetStr(UseStr.报警复位)
        ButtonG1Start.Text = GetStr(UseStr.发电机组1开机)
        ButtonG1Stop.Text = GetStr(UseStr.发电机组1停机)
        ButtonG2Start.Text = GetStr(UseStr.发电机组2开机)
        ButtonG2Stop.Text = GetStr(UseStr.发电机组2停机)
        ButtonMB.Text = GetStr(UseStr.主旁路开关选择)
        Button18.Text = GetStr(UseStr.S2主用)

        If Language = _Language.简体中文 Then
            Label18.Text = "负载"
            Label51.Text = "备用"
            Label52.Text = "主用"
            GroupBox2.Text = "第一路"
            Label1.Text = "电压过高"
            Label2.Text = "电压欠压"
            Label3.Text = "缺相"
            Label4.Text = "逆相序"
            Label5.Text = "过频"
            Label6.Text = "欠频"
            Label7.Text = "合闸失败"
            Label8.Text = "分闸失败"
            GroupBox1.Text = "第二路"
            Label56.Text = "电压过高"
            Label55.Text = "电压欠压"
            Label16.Text = "缺相"
            Label15.Text = "逆相序"
            Label14.Text = "过频"
            Label13.Text = "欠频"
            Label12.Text = "合闸失败"
            Label11.Text = "分闸失败"

            GroupBox10.Text = "状态"
            ' The status labels start from fixed entries of the ParaSet_880 tables: index &H2 for
            ' S1 and S2 and &H8 for Gen. Each branch picks the table with its own suffix, _C, _TW
            ' or _E.
            lbl_Status_S1.Text = ParaSet_880.Status_S1_C(&H2)
            lbl_Status_S2.Text = ParaSet_880.Status_S2_C(&H2)
            lbl_Status_Gen.Text = ParaSet_880.Status_Gen_C(&H8)
            lbl_Status_ATS.Text = "开关状态"
            GroupBox3.Text = "输入口"
            LabelIn1.Text = "可编程输入口1"
            LabelIn2.Text = "可编程输入口2"
            LabelIn3.Text = "可编程输入口3"
            LabelIn4.Text = "可编程输入口4"
            LabelIn5.Text = "可编程输入口5"
            LabelIn6.Text = "可编程输入口6"
            LabelIn7.Text = "可编程输入口7"
            LabelIn8.Text = "可编程输入口8"

            ' These captions and the output-port captions below come from GetStr, so the same
            ' statements appear unchanged in all three branches.
            LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
            LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)
            LabelInS1Bypass.Text = GetStr(UseStr.旁路S1开关合闸状态)
            LabelInS2Bypass.Text = GetStr(UseStr.旁路S2开关合闸状态)

            GroupBox7.Text = "输出口"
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
            LabelOut11.Text = GetStr(UseStr.可编程输出口11)
            LabelOut12.Text = GetStr(UseStr.可编程输出口12)

            Label68.Text = GetStr(UseStr.LO输出)
            Label67.Text = GetStr(UseStr.NO输出)

            GroupBox4.Text = "控制器时间"
            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件发布日期："
            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)

        ElseIf Language = _Language.繁体中文 Then
            ' Mirrors the 简体中文 branch label for label, with traditional-character literals and the
            ' _TW status tables at the same indices.
            Label18.Text = "負載"
            Label51.Text = "備用"
            Label52.Text = "主用"
            GroupBox2.Text = "第一路"
            Label1.Text = "電壓過高"
            Label2.Text = "電壓欠壓"
            Label3.Text = "缺相"
            Label4.Text = "逆相序"
            Label5.Text = "過頻"
            Label6.Text = "欠頻"
            Label7.Text = "合閘失敗"
            Label8.Text = "分閘失敗"
            GroupBox1.Text = "第二路"
            Label56.Text = "電壓過高"
            Label55.Text = "電壓欠壓"
            Label16.Text = "缺相"
            Label15.Text = "逆相序"
            Label14.Text = "過頻"
            Label13.Text = "欠頻"
            Label12.Text = "合閘失敗"
            Label11.Text = "分閘失敗"
            GroupBox10.Text = "狀態"
            lbl_Status_S1.Text = ParaSet_880.Status_S1_TW(&H2)
            lbl_Status_S2.Text = ParaSet_880.Status_S2_TW(&H2)
            lbl_Status_Gen.Text = ParaSet_880.Status_Gen_TW(&H8)
            lbl_Status_ATS.Text = "開關狀態"
            GroupBox3.Text = "輸入口"
            LabelIn1.Text = "可編程輸入口1"
            LabelIn2.Text = "可編程輸入口2"
            LabelIn3.Text = "可編程輸入口3"
            LabelIn4.Text = "可編程輸入口4"
            LabelIn5.Text = "可編程輸入口5"
            LabelIn6.Text = "可編程輸入口6"
            LabelIn7.Text = "可編程輸入口7"
            LabelIn8.Text = "可編程輸入口8"

            LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
            LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)
            LabelInS1Bypass.Text = GetStr(UseStr.旁路S1开关合闸状态)
            LabelInS2Bypass.Text = GetStr(UseStr.旁路S2开关合闸状态)

            GroupBox7.Text = "輸出口"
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
            LabelOut11.Text = GetStr(UseStr.可编程输出口11)
            LabelOut12.Text = GetStr(UseStr.可编程输出口12)
            Label68.Text = GetStr(UseStr.LO输出)
            Label67.Text = GetStr(UseStr.NO输出)

            GroupBox4.Text = "控制器時間"
            GroupBox9.Text = "版本信息"
            Label76.Text = "産品型號："
            Label77.Text = "軟件版本："
            Label20.Text = "軟件發布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件發布日期："
            GroupBox8.Text = "報警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
        Else
            ' Only the English branch sets Label17 and Label19; under either Chinese setting they
            ' keep whatever text the designer gave them.
            Label17.Text = "S1"
            Label19.Text = "S2"
            Label18.Text = "Load"
            Label51.Text = "Slave"
            Label52.Text = "Master"
            GroupBox2.Text = "S1"
            Label1.Text = "Over Volt"
            Label2.Text = "Under Volt"
            Label3.Text = "Loss of Phase"
            Label4.Text = "Phase SeqWrong"
            Label5.Text = "Over Freq"
            Label6.Text = "Under Freq"
            Label7.Text = "Fail to Close"
            Label8.Text = "Open Failure"
            GroupBox1.Text = "S2"
            Label56.Text = "Over Volt"
            Label55.Text = "Under Volt"
            Label16.Text = "Loss of Phase"
            Label15.Text = "Phase SeqWrong"
            Label14.Text = "Over Freq"
            Label13.Text = "Under Freq"
            Label12.Text = "Fail to Close"
            Label11.Text = "Open Failure"
            GroupBox10.Text = "Status"
            lbl_Status_S1.Text = ParaSet_880.Status_S1_E(&H2)
            lbl_Status_S2.Text = ParaSet_880.Status_S2_E(&H2)
            lbl_Status_Gen.Text = ParaSet_880.Status_Gen_E(&H8)
            lbl_Status_ATS.Text = "ATS Status"
            GroupBox3.Text = "Inputs"
            ' English input captions are literal "Digital Input n" strings rather than GetStr
            ' lookups, unlike the output captions further down.
            LabelIn1.Text = "Digital Input 1"
            LabelIn2.Text = "Digital Input 2"
            LabelIn3.Text = "Digital Input 3"
            LabelIn4.Text = "Digital Input 4"
            LabelIn5.Text = "Digital Input 5"
            LabelIn6.Text = "Digital Input 6"
            LabelIn7.Text = "Digital Input 7"
            LabelIn8.Text = "Digital Input 8"

            LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
            LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)
            LabelInS1Bypass.Text = GetStr(UseStr.旁路S1开关合闸状态)
            LabelInS2Bypass.Text = GetStr(UseStr.旁路S2开关合闸状态)

            GroupBox7.Text = "Outputs"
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
            LabelOut11.Text = GetStr(UseStr.可编程输出口11)
            LabelOut12.Text = GetStr(UseStr.可编程输出口12)

            Label68.Text = GetStr(UseStr.LO输出)
            Label67.Text = GetStr(UseStr.NO输出)

            GroupBox4.Text = "Module Date and Time"
            GroupBox9.Text = "Version Information"
            Label76.Text = "Module Name:"
            Label77.Text = "Software Version:"
            Label20.Text = "Software Issue Date:"
            Label53.Text = "Hardware Version:"
            Label9.Text = "Hardware Issue Date:"
            GroupBox8.Text = "Alarms"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)

        End If

    End Sub
    ''' <summary>
    ''' Uses the same three-way test on Language as Linguister, so GetStr captions and literal
    ''' captions always come out in the same language. A value other than the two Chinese ones reads
    ''' from UseStr_E.
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        Dim str As String = ""
        If Language = _Language.简体中文 Then
            str = UseStr_C(_UseStr)
        ElseIf Language = _Language.繁体中文 Then
            str = UseStr_TW(_UseStr)
        Else
            str = UseStr_E(_UseStr)
        End If
        Return str
    End Function
    ''' <summary>
    ''' Each BtnA_n/BtnB_n pair writes the same command code and differs only in RemoteContorlFlag:
    ''' 1 for the A button and 0 for the B button. Codes run from 13 for pair 1 to 24 for pair 12.
    ''' The flag and the code are both written before WorkNum is set to 8.
    ''' </summary>
    Private Sub Btn_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_1.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 13
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' The B side of pair 1 sends the same code 13 with flag 0.
    ''' </summary>
    Private Sub Btn_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_1.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 13
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Pair 2 uses code 14, one above pair 1, following the pattern of one code per pair.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_2.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 14

        WorkNum = 8
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_2.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 14

        WorkNum = 8
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_3.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 15
        WorkNum = 8
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_3.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 15
        WorkNum = 8
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_4.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 16
        WorkNum = 8
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_4.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 16
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' The method name does not follow the control name: Button7_Click serves BtnA_5. The Handles
    ''' clause, not the name, decides which click reaches it.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_5.Click


        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 17
        WorkNum = 8
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_5.Click


        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 17
        WorkNum = 8
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_6.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 18
        WorkNum = 8
    End Sub
    ''' <summary>
    ''' Pair 6 closes the run of Button-named handlers with code 18; pairs 7 to 10 continue with
    ''' codes 19 to 22.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_6.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 18
        WorkNum = 8
    End Sub
    Private Sub Button22_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_7.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 19
        WorkNum = 8
    End Sub
    Private Sub Button23_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_7.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 19
        WorkNum = 8
    End Sub
    Private Sub Button24_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_8.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 20
        WorkNum = 8
    End Sub
    Private Sub Button25_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_8.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 20
        WorkNum = 8
    End Sub
    Private Sub Button26_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_9.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 21
        WorkNum = 8
    End Sub
    Private Sub Button27_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_9.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 21
        WorkNum = 8
    End Sub
    Private Sub Button28_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnA_10.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 22
        WorkNum = 8
    End Sub
    Private Sub Button29_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnB_10.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 22
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Pairs 11 and 12 continue the same numbering with codes 23 and 24 and the same A = 1, B = 0
    ''' flag rule.
    ''' </summary>
    Private Sub BtnA_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_11.Click '旁路S1合闸控制输出
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 23
        WorkNum = 8
    End Sub
    Private Sub BtnB_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_11.Click '旁路S1合闸控制输出
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 23
        WorkNum = 8
    End Sub

    Private Sub BtnA_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA_12.Click '旁路S2合闸控制输出
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 24
        WorkNum = 8
    End Sub
    Private Sub BtnB_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB_12.Click '旁路S2合闸控制输出
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 24
        WorkNum = 8
    End Sub
    ''' <summary>
    ''' Manual and automatic share code 5 and differ only in the flag: 0 here and 1 in
    ''' Button12_Click, the same pattern as the A/B pairs.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click  '手动
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 5
        WorkNum = 8

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click  '自动
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Method names and wired controls are crossed in this group. Button15_Click handles ButtonM1
    ''' with code 1, while the method named ButtonM1_Click handles ButtonB1 with code 31. To rewire
    ''' a button, edit the Handles clause rather than going by the method name.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM1.Click  '远程合闸
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 1

        WorkNum = 8
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMO.Click  '远程分闸

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 2

        WorkNum = 8
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonM2.Click  '远程->S2合闸

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 3

        WorkNum = 8

    End Sub
    ''' <summary>
    ''' The B-row switch buttons use codes 31, 32 and 33, parallel to the M-row's 1, 2 and 3, all
    ''' with flag 1.
    ''' </summary>
    Private Sub ButtonM1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB1.Click  'S1合闸

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 31

        WorkNum = 8

    End Sub
    Private Sub ButtonMO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBO.Click  '分闸

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 32

        WorkNum = 8

    End Sub
    Private Sub ButtonM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB2.Click  'S2合闸

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 33

        WorkNum = 8

    End Sub
    ''' <summary>
    ''' Unlike the manual/auto pair, the two 主用 selections use separate codes, 6 for Button14 and 7
    ''' for Button18, each with flag 1.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click  '远程->S1主用

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 6

        WorkNum = 8

    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click  '远程->S2主用
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 7

        WorkNum = 8
    End Sub
    ''' <summary>
    ''' The four generator buttons take consecutive codes 9 to 12, in the order G1 start, G1 stop,
    ''' G2 start, G2 stop, all with flag 1.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG1Start.Click  '油机1起机

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 9

        WorkNum = 8

    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG1Stop.Click  '油机1停机

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 10

        WorkNum = 8

    End Sub
    Private Sub ButtonG2Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG2Start.Click '油机2起机

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 11

        WorkNum = 8

    End Sub
    Private Sub ButtonG2Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonG2Stop.Click '油机2停机
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 12

        WorkNum = 8

    End Sub
    ''' <summary>
    ''' ButtonMB sends code 35 with flag 1 and has no flag-0 counterpart, like the other
    ''' single-button commands.
    ''' </summary>
    Private Sub ButtonMB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMB.Click '主旁路开关选择

        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 35

        WorkNum = 8
    End Sub
    ''' <summary>
    ''' Code 8 with flag 1; this is the only handler wired to Button21.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click  '故障复位指令
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 8
        WorkNum = 8

    End Sub

    ''' <summary>
    ''' Shows btn1 and btn2 together only when Index equals 53 and hides both for any other value,
    ''' so the pair is always visible or hidden as a unit.
    ''' </summary>
    Private Sub RemoteOutput(ByVal Index As UShort, ByVal btn1 As System.Windows.Forms.Button, ByVal btn2 As System.Windows.Forms.Button)
        If Index = 53 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Hovering over Panel1 moves focus back to CheckBox1, the same control Load focuses, which
    ''' also takes focus away from whichever button last had it.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        CheckBox1.Focus()

    End Sub


End Class
