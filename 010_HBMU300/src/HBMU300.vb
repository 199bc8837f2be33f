
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("HBMU30032")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("QUAMERA")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' HBMU300（HBMU300-64）控制器：目录树、节点打开的窗体、.hgm 配置文件（BigConfig_BMUConfig）与轮询。
''' HBMU300_32 与 QUAMERA 由此派生。
''' </summary>
Public Class HBMU300
    Inherits Common

    ''' <summary>目录树是否含“BMU数据”节点（Frm_BMUDetail）。</summary>
    Protected HasBMUDetail As Boolean = True

    ''' <summary>
    ''' ContrMonitorName is always set to _Name, but ContrConfigName only when ifSetContrName is
    ''' True; SetInitvalue runs after both names are assigned.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        If HasBMUDetail Then
            ' Node keys stay the simplified Chinese strings that NewForm matches on; GetDisplayStr
            ' only picks the shown text.
            TV.Nodes.Add("模块监控", GetDisplayStr({"模块监控"}, {"模組監控"}, {"Module Monitoring"}, 0))
            TV.Nodes(TV.Nodes.Count - 1).Nodes.Add("BMU数据", GetDisplayStr({"BMU数据"}, {"BMU數據"}, {"BMU Data"}, 0))
        End If
        ' The calibration group is always added, so Nodes(0) below always exists; without
        ' HasBMUDetail it becomes the first root and gets selected.
        TV.Nodes.Add("模块校准", GetDisplayStr({"模块校准"}, {"模組校準"}, {"Module Calibrate"}, 0))
        TV.Nodes(TV.Nodes.Count - 1).Nodes.Add("数据校准", GetDisplayStr({"数据校准"}, {"數據校準"}, {"Data Adjust"}, 0))
        TV.EndUpdate()
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>节点对应的窗体；派生类换成自己的窗体。</summary>
    Protected Overridable Function NewForm(ByVal NodeName As String) As Form
        Select Case NodeName
            Case "模块监控", "BMU数据"
                Return New Frm_BMUDetail
            Case "模块校准", "数据校准"
                Return New frm_Adjust
        End Select
        ' Unmatched node names give Nothing, so TreeViewEvents leaves no form open for them.
        Return Nothing
    End Function

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' Only one node form is open at a time: the previous one is closed before the next is
        ' created.
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        TopLable.Text = e.Node.Text
        fr = NewForm(e.Node.Name)
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        KeepDesignedPlace(fr)
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        fr.AutoScrollPosition = New Point(0, 0)
    End Sub

    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' Needs at least five characters ending in ".hgm" in any case: "a.HGM" passes, while
        ' ".hgm" alone is too short.
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then Return False
        ReadValueFlag = False
        If fr IsNot Nothing Then fr.Enabled = False : fr.Enabled = True
        BigConfig.SaveFile(FileName, IFWriteContrPassword, {BigConfig_BMUConfig})
        Return True
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        If Not BigConfig.LoadFile(FileName, IFWriteContrPassword, {BigConfig_BMUConfig}) Then Return False
        ' The flag is cleared by SaveFile and set here only after a successful load; a failed load
        ' returns before touching it.
        ReadValueFlag = True
        If fr IsNot Nothing Then fr.Enabled = False : fr.Enabled = True
        Return True
    End Function

    Public Overrides Sub Main_Cycle()
        ' The base cycle runs before Main_BigCycle on every pass.
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub
End Class
