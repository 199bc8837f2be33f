Imports NorleNix.SharedFun
Imports NorleNix.Dialogs
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' 880 转换开关控制器（S1/S2 双电源）：导航树、各节点的页面、配置文件 .hgm 的保存与载入、周期通讯。
''' </summary>
Public Class HAT880
    Inherits Common

    '树节点：Name 为中文键（TreeViewEvents 按它分派），Text 随语言；Top 为 True 的是一级节点
    Private Shared ReadOnly Node_C() As String = {"参数配置", "交流电延时", "交流电频率", "模块监控", "实时监控", "电参量", "累计数据", "历史记录", "数据分析", "模块校准", "日期/时间及累计数据", "数据校准"}
    Private Shared ReadOnly Node_TW() As String = {"參數配置", "交流電延時", "交流電頻率", "模塊監控", "實時監控", "電參量", "累計數據", "歷史記錄", "數據分析", "模塊校準", "日期/時間及累計數據", "數據校準"}
    Private Shared ReadOnly Node_E() As String = {"Parameter Config", "AC Delay", "AC Frequency", "Module Monitoring", "Monitor", "Electricity Quantity", "Accumulation", "Historical Records", "Data Analysis", "Module Calibrate", "Date/Time and Accumulation", "Data Adjust"}
    ''' <summary>
    ''' Each False entry is attached under the nearest True entry before it, so 交流电延时 and 交流电频率 go
    ''' under 参数配置. The first entry must be True, or Parent is still Nothing when the first child is
    ''' added.
    ''' </summary>
    Private Shared ReadOnly Top() As Boolean = {True, False, False, True, False, False, False, False, False, True, False, False}

    ''' <summary>
    ''' With ifSetContrName False, ContrConfigName keeps its earlier value while ContrMonitorName
    ''' changes. Any mismatch hides the values on Frm_Power_880.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        SetInitvalue()
        inPw = New InPW
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        Dim Parent As TreeNode = Nothing
        For i = 0 To Node_C.Length - 1
            If Top(i) Then
                Parent = TV.Nodes.Add(Node_C(i), GetLanString(i, Node_C, Node_TW, Node_E))
            Else
                Parent.Nodes.Add(Node_C(i), GetLanString(i, Node_C, Node_TW, Node_E))
            End If
        Next
        TV.EndUpdate()
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' Only one page exists at a time. Closing the old one runs its FormClosed, which for
        ' example clears RMonitorConfig or removes the read handlers.
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If

        TopLable.Text = e.Node.Text
        ' Pages are chosen by Name rather than Text, so the choice works in every language. Each
        ' top-level node opens the same page as its first child.
        Select Case e.Node.Name
            Case "参数配置", "交流电延时"
                fr = New Frm_Delay
            Case "交流电频率"
                fr = New Frm_GenAC_Frequency
            Case "模块监控", "实时监控"
                fr = New frmWatch880
            Case "电参量"
                fr = New Frm_Power_880
            Case "累计数据"
                fr = New Frm_Power_880_2
            Case "历史记录"
                fr = New Frm_Event
            Case "数据分析"
                fr = New Frm_DataAnalysis
            Case "模块校准", "日期/时间及累计数据"
                fr = New Frm_DateTime
            Case "数据校准"
                fr = New frm_Adjust
        End Select

        ' A name with no Case leaves fr Nothing, and the previous page stays closed.
        If fr Is Nothing Then Exit Sub

        fr.Text = e.Node.Text
        fr.AutoScroll = True
        KeepDesignedPlace(fr)
        ' No AutoSize here: under Mono a maximized MDI child with AutoSize GrowAndShrink lays itself
        ' out without end, and the master's DoEvents never returns.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        ' The scroll position is reset after Show, once the maximized layout exists.
        fr.AutoScrollPosition = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' The block order must be identical in SaveFile and LoadFile, since both pass this same list.
    ''' </summary>
    Private Shared Function Blocks() As BigConfig()
        Return New BigConfig() {BigConfig_2000, BigConfig_2200, BigConfig_2400, BigConfig_2600, BigConfig_2800, BigConfig_3000, BigConfig_3200, BigConfig_3400}
    End Function

    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' Names of fewer than 5 characters are rejected. The last four characters are compared in
        ' lower case, so "cfg.HGM" gives ".hgm" and is accepted.
        If Len(FileName) < 5 Then Return False
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return False
        '打开的页面先把界面上的值写回配置
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        BigConfig.SaveFile(FileName, IFWriteContrPassword, Blocks())
        Return True
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' A failed load returns before ReadValueFlag or the open page is touched. On success the
        ' same Enabled toggle runs with ReadValueFlag True.
        If Not BigConfig.LoadFile(FileName, IFWriteContrPassword, Blocks()) Then Return False
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        Return True
    End Function

    Public Overrides Sub Main_Cycle()
        ' The base cycle runs first and Main_BigCycle after it, on every call.
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub
End Class
