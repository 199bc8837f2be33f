Imports NorleNix

<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' Controller class of the HBAU200 (battery array unit): builds the tree, opens the screen of the
''' selected node, runs the polling cycle and saves/loads the configuration as .hgm XML.
''' </summary>
Public Class HBAU200
    Inherits Common

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        SetInitvalue()
    End Sub

    ' Node texts: key (Chinese), then Chinese, traditional Chinese, English.
    Private Shared ReadOnly NodeText(,) As String = {
        {"参数配置", "参数配置", "參數配置", "Parameter Config"},
        {"模块设置", "模块设置", "模塊設置", "Module Set"},
        {"电池堆设置", "电池堆设置", "電池堆設置", "Battery Stack Set"},
        {"模块监控", "模块监控", "模塊監控", "Module Monitoring"},
        {"BAU实时数据", "BAU实时数据", "BAU實時數據", "BAU Real Time Data"},
        {"历史记录", "历史记录", "歷史記錄", "Historical Records"},
        {"模块校准", "模块校准", "模塊校準", "Module Calibrate"},
        {"数据校准", "数据校准", "數據校準", "Data Adjust"}}

    Private Shared Sub AddNode(ByVal nodes As TreeNodeCollection, ByVal i As Integer)
        Dim col As Integer = If(Language = _Language.简体中文, 1, If(Language = _Language.繁体中文, 2, 3))
        nodes.Add(NodeText(i, 0), NodeText(i, col))
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        Tree = TV
        TV.Nodes.Clear()
        TV.BeginUpdate()
        AddNode(TV.Nodes, 0)
        AddNode(TV.Nodes(0).Nodes, 1)
        AddNode(TV.Nodes(0).Nodes, 2)
        AddNode(TV.Nodes, 3)
        AddNode(TV.Nodes(1).Nodes, 4)
        AddNode(TV.Nodes(1).Nodes, 5)
        AddNode(TV.Nodes, 6)
        AddNode(TV.Nodes(2).Nodes, 7)
        SetBcuNodes()
        TV.EndUpdate()
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>One node per HBCU (RealTimeData_BAU(68) of them) under the BAU data node.</summary>
    Private Shared Sub SetBcuNodes()
        Dim bau As TreeNode = Tree.Nodes(1).Nodes(0)
        If bau.Nodes.Count = RealTimeData_BAU(68) Then Return
        bau.Nodes.Clear()
        For i As Integer = 1 To RealTimeData_BAU(68)
            bau.Nodes.Add("HBCU" & i, "HBCU" & i)
        Next
        bau.Expand()
    End Sub

    ''' <summary>Called from the polling cycle when the HBCU count changes; runs on the UI thread.</summary>
    Public Shared Sub UpdateBAUTreeNode()
        If Tree Is Nothing OrElse Tree.Nodes.Count < 2 Then Return
        If Tree.InvokeRequired Then
            Tree.Invoke(New MethodInvoker(AddressOf SetBcuNodes))
        Else
            SetBcuNodes()
        End If
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        Read_BCU_Flag = False
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "参数配置", "模块设置"
                fr = New Frm_Module
            Case "电池堆设置"
                fr = New Frm_Battery
            Case "模块监控", "BAU实时数据"
                fr = New Frm_BAUData
            Case "历史记录"
                fr = New Frm_Event
            Case "模块校准", "数据校准"
                fr = New frm_Adjust
            Case Else
                If e.Node.Name.StartsWith("HBCU") Then
                    ' HBCU n is relayed by the unit at Modbus address BCU_ModAddr + 2 = n + 1.
                    BCU_ModAddr = Val(e.Node.Name.Substring(4)) - 1
                    Read_BCU_Flag = True
                    fr = New Frm_BcuData
                End If
        End Select
        If fr Is Nothing Then Exit Sub

        fr.Text = e.Node.Text
        ' No AutoSize: under Mono an auto-sized maximized MDI child lays itself out without end, and
        ' the DoEvents loops of ReadWriteData never return.
        fr.AutoScroll = True
        KeepDesignedPlace(fr)
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        fr.AutoScrollPosition = New Point(0, 0)
    End Sub

    Private Shared Function Blocks() As BigConfig()
        Return {BigConfig_2000, BigConfig_2200, BigConfig_2300, BigConfig_2400}
    End Function

    ''' <summary>Writes the four blocks to an .hgm file (XML), the open form's edits first.</summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Len(FileName) < 5 OrElse LCase(Right(FileName, 4)) <> ".hgm" Then Return False
        ReadValueFlag = False
        If fr IsNot Nothing Then
            fr.Enabled = False
            fr.Enabled = True
        End If
        BigConfig.SaveFile(FileName, IFWriteContrPassword, Blocks())
        Return True
    End Function

    ''' <summary>Loads an .hgm file; a file written by a newer program version is refused.</summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        If Not BigConfig.LoadFile(FileName, IFWriteContrPassword, Blocks()) Then Return False
        tempPassword = BigConfig_2000.ConfigList(1).IndataValue
        ReadValueFlag = True
        If fr IsNot Nothing Then
            fr.Enabled = False
            fr.Enabled = True
        End If
        Return True
    End Function

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub
End Class
