' A Windows Forms window that holds three tables of status, alarm, input, output and command
' labels: one in simplified Chinese, one in traditional Chinese and one in English. Each table
' keeps its labels in the same order. The tables are instance fields, so they are filled when the
' form is created, before the constructor body runs. The Dispose override releases the component
' container first and then hands off to the base form.
Partial Public Class frmWatch880
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Simplified Chinese labels, 90 entries in eight rows of 9, 11, 12, 13, 11, 12, 17 and 5.
    ''' Position is what matters: entry n here names the same item as entry n in the other two
    ''' tables. For example, index 0 is the master role and index 1 is the standby role. Adding or
    ''' removing an entry in one table without doing the same in the others shifts every later label
    ''' out of step.
    ''' </summary>
    Dim UseStr_C() As String = {"主用", "备用", "警告报警", "S1电压状态", "S1合闸指示", "S2电压状态", "S2合闸指示", "市电", "交流油机", _
                                "直流油机", "1#油机运行异常", "2#油机运行异常", "开关转换失败", "开关量1严重故障输入", "开关量2严重故障输入", "开关量3严重故障输入", "一路电压不平衡", "一路电压异常", "二路电压不平衡", "二路电压异常", _
                                "油机1故障", "油机2故障", "油机1停机失败", "油机2停机失败", "开关量1告警输入", "开关量2告警输入", "开关量3告警输入", "可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "可编程输入口5", _
                                "可编程输入口6", "可编程输入口7", "可编程输入口8", "开关脱扣", "故障报警", "S1负载过流警告", "S2负载过流警告", " 强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "S1合闸失败", "S1分闸失败", _
                                "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", "S2负载过流跳闸", "强制分断故障报警", "S1发电机组故障", "S2发电机组故障", "开关脱扣报警", "同步失败故障", "MS1开关合闸状态", "MS2开关合闸状态", _
                                "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7", "可编程输出口8", "可编程输出口9", "可编程输出口10", "可编程输出口11", "可编程输出口12", _
                                "LO输出", "NO输出", "手动", "自动", "S1合闸", "S1分闸", "S1主用", "报警复位", "发电机组1开机", "发电机组1待机", "发电机组2开机", "发电机组2待机", "S2合闸", "S2分闸", "S2主用", "同侧电源并联警告", "BPS1开关合闸状态", _
                                "BPS2开关合闸状态", "旁路S1合闸控制输出", "旁路S2合闸控制输出", "分闸", "主旁路开关选择"}
    ''' <summary>
    ''' Traditional Chinese counterpart with the same 90 positions and the same row breaks. When
    ''' editing, keep it matched to the simplified table entry for entry.
    ''' </summary>
    Dim UseStr_TW() As String = {"主用", "備用", "警告報警", "S1電壓狀態", "S1合閘指示", "S2電壓狀態", "S2合閘指示", "市電", "交流油機", _
                                 "直流油機", "1#油機運行异常", "2#油機運行异常", "開關轉換失敗", "開關量1嚴重故障輸入", "開關量2嚴重故障輸入", "開關量3嚴重故障輸入", "一路電壓不平衡", "一路電壓异常", "二路電壓不平衡", "二路電壓异常", _
                                 "油機1故障", "油機2故障", "油機1停機失敗", "油機2停機失敗", "開關量1告警輸入", "開關量2告警輸入", "開關量3告警輸入", "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "可編程輸入口5", _
                                 "可編程輸入口6", "可編程輸入口7", "可編程輸入口8", "開關脫扣", "故障報警", "S1負載過流警告", "S2負載過流警告", "强制分斷警告報警", "電池欠壓警告", "電池過壓警告", "同步失敗警告", "S1合閘失敗", "S1分閘失敗", _
                                 "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", "S2負載過流跳閘", "强制分斷故障", "S1發電機組故障", "S2發電機組故障", "開關脫扣報警", "同步失敗故障", "MS1開關合閘狀態", "MS2開關合閘狀態", _
                                 "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "可編程輸出口8", "可編程輸出口9", "可編程輸出口10", "可編程輸出口11", "可編程輸出口12", _
                                 "LO輸出", "NO輸出", "手動", "自動", "S1合閘", "S1分閘", "S1主用", "報警複位", "發電機組1開機", "發電機組1待機", "發電機組2開機", "發電機組2待機", "S2合閘", "S2分閘", "S2主用", "同側電源並聯警告", "BPS1开关合闸状态", _
                                 "BPS2开关合闸状态", "旁路S1合闸控制输出", "旁路S2合闸控制输出", "分閘", "主旁路開關選擇"}
    ''' <summary>
    ''' English counterpart, also 90 entries in the same order. Indexes 56 to 67 (after
    ''' 9+11+12+13+11 earlier entries) are the twelve relay outputs. They line up with the twelve
    ''' programmable outputs at the same positions in both Chinese tables.
    ''' </summary>
    Dim UseStr_E() As String = {"Master", "Slave", "Warn Alarm", "S1 Voltage Status", "S1 Close Indication", "S2 Voltage Status", "S2 Close Indication", "Mains", "AC Gen", _
                                "DC Gen", "1# Gen Abnormal", "2# Gen Abnormal", "ATS Transfer Fail", "Input 1 Critical Failure", "Input 2 Critical Failure", "Input 3 Critical Failure", "1# Voltage Imbalance ", "1# Voltage Abnormal", "2# Voltage Imbalance ", "2# Voltage Abnormal", _
                                "1# Gen Fault", "2# Gen Fault", "1# Gen Fail to Stop", "2# Gen Fail to Stop", "Input 1 Warning", "Input 2 Warning", "Input 3 Warning", "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Digital Input 5", _
                                "Digital Input 6", "Digital Input 7", "Digital Input 8", "Trip", "Fault Alarm", "S1 Over Current Alarm", "S2 Over Current Alarm", "Forced Open Warn", "Under Volt Alarm", "Over Volt Alarm", "Sync Fail Warn", "S1 Failed to Closed ", "S1 Failed to Open ", _
                                "S2 Failed to Closed ", "S2 Failed to Open ", "S1 Over Current Trip", "S2 Over Current Trip", "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault", "Switch Trip Alarm", "Sync Fail Fault", "MS1 Close Status", "MS2 Close Status", _
                                "Relay Output 1", "Relay Output 2", "Relay Output 3", "Relay Output 4", "Relay Output 5", "Relay Output 6", "Relay Output 7", "Relay Output 8", "Relay Output 9", "Relay Output 10", "Relay Output 11", "Relay Output 12", _
                                "LO", "NO", "Manual", "Auto", "S1 Close", "S1 Open", "S1 Master", "Alarm Reset", "Genset 1 Start", "Genset 1 Stop", "Genset 2 Start", "Genset 2 Stop", "S2 Close", "S2 Open", "S2 Master", "ParallelPowerSupply", "BPS1 Close Status", _
                                "BPS2 Close Status", "S1 Bypass Close  Control", "S2 Bypass Close  Control", "Open", "Main/Bypass Switch"}

    ''' <summary>
    ''' The three label tables are field initializers, so they run before this body and are already
    ''' filled when InitializeComponent builds the controls. Code that touches controls must come
    ''' after that call.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's cleanup run even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), not on
            ' a finalizer call, where other managed objects may already be gone.
            If disposing Then
                ' The Nothing check skips the release when no component container was created.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
