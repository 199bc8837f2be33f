Imports NorleNix
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' Controller class of the HBCU300 code base (the HBCU300 type is this class under its own name, in
''' 007_HBCU300): builds the tree, opens the screen of a node, runs the polling cycle and keeps the
''' configuration as .hgm XML. Node keys are the Chinese names in every language; only Text changes.
''' </summary>
Public Class LANNENIX
    Inherits Common

    ' Protection node keys are the Tags Frm_BCU_Protect switches on.
    Private Shared ReadOnly Protect_C() As String = {"总电压过高", "总电压过低", "单体压差过大", "单体过压", "单体欠压", "充电温度过高", "充电温度过低", "放电温度过高", "放电温度过低", "温度差过大", "温升过快", "充电过流", "放电过流", "最大充电电流超限", "最大放电电流超限", "SOC低", "SOH低", "绝缘阻值低", "高压箱温度高", "高压连接器温度高"}
    Private Shared ReadOnly Protect_TW() As String = {"總電壓過高", "總電壓過低", "單體壓差過大", "單體過壓", "單體欠壓", "充電溫度過高", "充電溫度過低", "放電溫度過高", "放電溫度過低", "溫度差過大", "溫升過快", "充電過流", "放電過流", "最大充電電流超限", "最大放電電流超限", "SOC低", "SOH低", "絕緣阻值低", "高壓箱溫度高", "高壓連接器溫度高"}
    Private Shared ReadOnly Protect_E() As String = {"Bat. Over Voltage", "Bat. Under Voltage", "Cell Unbalance", "Cell Over Voltage", "Cell Under Voltage", "Charge Over Temp.", "Charge Under Temp.", "Discharge Over Temp.", "Discharge Under Temp.", "Temp. Unbalance", "Fast Temp. Raise", "Charge Over Current", "Discharge Over Current", "Over Maxinum Charge Cur.", "Over Maxinum Discharge Cur.", "Low SOC", "Low SOH", "Low Insulation Res.", "High HV Ctrl. Box Temp.", "HV Connector High Temp."}

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        SetInitvalue()
    End Sub

    Private Shared Function T(ByVal C As String, ByVal TW As String, ByVal E As String) As String
        Select Case Common.Language
            Case _Language.简体中文
                Return C
            Case _Language.繁体中文
                Return TW
            Case Else
                Return E
        End Select
    End Function

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        ' The three groups stay Nodes(0), (1), (2) in this order.
        With TV.Nodes.Add("参数配置", T("参数配置", "參數配置", "Parameter Config")).Nodes
            .Add("BMU设置", T("BMU设置", "BMU設置", "BMU Set"))
            With .Add("保护参数设置", T("保护参数设置", "保護參數設置", "Protect")).Nodes
                For i As Integer = 0 To Protect_C.Length - 1
                    .Add(Protect_C(i), T(Protect_C(i), Protect_TW(i), Protect_E(i)))
                Next
            End With
        End With
        With TV.Nodes.Add("模块监控", T("模块监控", "模塊監控", "Module Monitoring")).Nodes
            .Add("BCU实时数据", T("BCU实时数据", "BCU實時數據", "BCU Real Time Data"))
            .Add("BMU数据", T("BMU数据", "BMU數據", "BMU Data"))
            .Add("历史记录", T("历史记录", "歷史記錄", "Historical Records"))
        End With
        TV.Nodes.Add("模块校准", T("模块校准", "模塊校準", "Module Calibrate"))
        TV.EndUpdate()
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        Tree = TV
        ' The BMU nodes follow the BMU count already read.
        UpdateBAUTreeNode()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If

        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "参数配置", "BMU设置"
                fr = New Frm_BMU
            Case "保护参数设置"
                fr = New Frm_BCU_Protect
                fr.Tag = Protect_C(0)
            Case "模块监控", "BCU实时数据"
                fr = New FrmBcuData
            Case "BMU数据"
                fr = New FrmBmuDetail
                fr.Tag = 0
            Case "历史记录"
                fr = New Frm_Event
            Case "模块校准" ' the 21 calibration words at 9000, named by their registers
                fr = New AdjustPage(Enumerable.Range(9000, 21).Select(Function(a) CStr(a)).ToArray(), JZCSData, JZDataBuf, 9000, T("写入校准值", "寫入校準值", "Write Calibration"))
            Case Else
                If e.Node.Parent Is Nothing Then
                ElseIf e.Node.Parent.Name = "保护参数设置" Then
                    fr = New Frm_BCU_Protect
                    fr.Tag = e.Node.Name
                ElseIf e.Node.Parent.Name = "BMU数据" Then
                    fr = New FrmBmuDetail
                    fr.Tag = e.Node.Tag
                End If
        End Select

        If fr Is Nothing Then Exit Sub

        fr.Text = e.Node.Text
        ' No AutoSize: under Mono a maximized child that sizes itself to FrmBcuData's top-anchored
        ' panel never finishes its layout; the maximized form scrolls instead.
        fr.AutoScroll = True
        KeepDesignedPlace(fr)
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        fr.AutoScrollPosition = New Point(0, 0)
    End Sub

    Private Shared Function Blocks() As BigConfig()
        Return {BigConfig_2000, BigConfig_2100, BigConfig_2300, BigConfig_2400, BigConfig_2500, BigConfig_2600, BigConfig_2700, BigConfig_3700}
    End Function

    ''' <summary>
    ''' Writes the eight blocks as &lt;Controller&gt;&lt;Info/&gt;&lt;Config&gt;&lt;Config_2000&gt;&lt;N0001 Value=""/&gt;...
    ''' The name must end in ".hgm".
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Not LCase(FileName).EndsWith(".hgm") OrElse Len(FileName) < 5 Then Return False
        ' The open form writes its edits into the blocks first.
        ReadValueFlag = False
        If fr IsNot Nothing Then fr.Enabled = False : fr.Enabled = True
        BigConfig.SaveFile(FileName, IFWriteContrPassword, Blocks())
        Return True
    End Function

    ''' <summary>
    ''' Loads a file written by SaveFile; a file of a newer program version (first three parts) is refused.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        If Not BigConfig.LoadFile(FileName, IFWriteContrPassword, Blocks()) Then Return False
        tempPassword = BigConfig_2000.ConfigList(1).IndataValue
        ReadValueFlag = True
        If fr IsNot Nothing Then fr.Enabled = False : fr.Enabled = True
        Return True
    End Function

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub
End Class
