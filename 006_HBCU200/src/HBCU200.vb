' Drives one controller model's settings tool on top of the Common base class: navigation tree,
' form switching and XML file persistence. The constructor names the controller and prepares
' default values. LoadTree builds a three-root TreeView whose node keys are the same Chinese
' strings in every language, and only the shown text is translated. TreeViewEvents turns the
' selected key into one form held in fr, and it closes the previous form first. SaveFile and
' LoadFile move eight BigConfig groups to and from a .hgm XML file. Both set ReadValueFlag and
' then disable and re-enable the open form. Option Strict Off allows the implicit conversions
' below, such as an IIf result written as a string.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Reflection
Imports System.Xml '导入命名空间处理xml
Imports NorleNix

''' <summary>
''' Uses the BigConfig groups, fr, TopLable and the flags inherited from Common, so every method
''' here reads or changes state shared with the base class and the forms.
''' </summary>
Public Class HBCU200
    Inherits Common
    ''' <summary>
    ''' With ifSetContrName False, ContrConfigName keeps its current value while ContrMonitorName is
    ''' still set, so the configured name and the monitored name can differ.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        SetInitvalue()
        Initial_CurvePoint()
        ' Runs after SetInitvalue and Initial_CurvePoint, so Frm_BCU_Protect is given this
        ' controller's BigConfig_2500 only after the initial setup.
        Frm_BCU_Protect.BigConfig_2500 = BigConfig_2500
    End Sub
    ''' <summary>
    ''' Clears and rebuilds the whole tree on each call, because the code below reaches the three
    ''' roots by index 0, 1 and 2 and needs them in exactly that order.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        TV.BeginUpdate()
        ' The three branches differ only in the text argument; the key argument must stay
        ' identical, because TreeViewEvents dispatches on Node.Name.
        Select Case Common.Language
            Case _Language.简体中文
                TV.Nodes.Add("参数配置", "参数配置")
                With TV.Nodes.Item(0).Nodes
                    .Add("模块设置", "模块设置")
                    .Add("电池簇设置", "电池簇设置")
                    .Add("输入口", "可编程输入设置")
                    .Add("输出口", "可编程输出设置")
                    .Add("充电和SOC设置", "充电和SOC设置")
                    .Add("充放电限流表设置", "充放电限流表设置")
                    .Add("保护参数设置", "保护参数设置")
                End With

                ' The "Option" child reuses its parent's key, so Item("模块设置") on the root's
                ' children still finds the parent, and both nodes open Frm_Module.
                With TV.Nodes(0).Nodes.Item("模块设置").Nodes
                    .Add("模块设置", "选项")
                    .Add("网络设置", "网络设置")
                End With

                ' Each key here ends in 设置 and is matched in TreeViewEvents, which turns it into
                ' the Tag for the protection form.
                With TV.Nodes(0).Nodes.Item("保护参数设置").Nodes
                    .Add("电池组总压过高设置", "总电压过高")
                    .Add("电池组总压过低设置", "总电压过低")
                    .Add("电芯压差过大设置", "电芯压差过大")
                    .Add("电芯过压设置", "电芯过压")
                    .Add("电芯欠压设置", "电芯欠压")
                    .Add("充电温度过高设置", "充电温度过高")
                    .Add("充电温度过低设置", "充电温度过低")
                    .Add("放电温度过高设置", "放电温度过高")
                    .Add("放电温度过低设置", "放电温度过低")
                    .Add("温差过大设置", "温度差过大")
                    .Add("温升过快设置", "温升过快")
                    .Add("充电过流设置", "充电过流")
                    .Add("放电过流设置", "放电过流")
                    .Add("最大充电电流超限设置", "最大充电电流超限")
                    .Add("最大放电电流超限设置", "最大放电电流超限")
                    .Add("SOC低设置", "SOC低")
                    .Add("绝缘阻值低设置", "绝缘阻值低")
                    .Add("电芯采样故障设置", "电芯采样故障")
                    .Add("温度采样故障设置", "温度采样故障")
                    .Add("电流采样故障设置", "电流采样故障")
                    .Add("高压采样故障设置", "高压采样故障")
                    .Add("主从通信故障", "主从通信故障")
                    .Add("主正继电器粘连设置", "主正继电器粘连")
                    .Add("主负继电器粘连设置", "主负继电器粘连")
                    .Add("环境温度过高设置", "环境温度过高")
                    .Add("连接器温度过高设置", "连接器温度过高")
                    .Add("连接器温感采样故障设置", "连接器温感采样故障")

                End With

                TV.Nodes.Add("模块监控", "模块监控")
                With TV.Nodes(1).Nodes
                    .Add("BCU实时数据", "BCU实时数据")
                    .Add("BMU数据", "BMU数据")
                    .Add("历史记录", "历史记录")
                    .Add("ReadTimeData", "实时记录")
                End With

                TV.Nodes.Add("模块校准", "模块校准")
                With TV.Nodes(2).Nodes
                    .Add("日期/时间及累计数据", "日期/时间及累计数据")
                    .Add("通讯设置", "通讯设置")
                    .Add("数据校准", "数据校准")
                End With

            Case _Language.英文
                TV.Nodes.Add("参数配置", "Parameter Config")
                With TV.Nodes.Item(0).Nodes
                    .Add("模块设置", "Module Set")
                    .Add("电池簇设置", "Battery Cluster Set")
                    .Add("输入口", "Digit Input")
                    .Add("输出口", "Relay Output")
                    .Add("充电和SOC设置", "Charge And Soc")
                    .Add("充放电限流表设置", "充放电限流表设置")
                    .Add("保护参数设置", "Protect")

                End With

                With TV.Nodes(0).Nodes.Item("模块设置").Nodes
                    .Add("模块设置", "Option")
                    .Add("网络设置", "Ethernet")
                End With
                With TV.Nodes(0).Nodes.Item("保护参数设置").Nodes
                    .Add("电池组总压过高设置", "Battery High Voltage ")
                    .Add("电池组总压过低设置", "Battery Low Voltage ")
                    .Add("电芯压差过大设置", "电芯压差过大")
                    .Add("电芯过压设置", "电芯过压")
                    .Add("电芯欠压设置", "电芯欠压")
                    .Add("充电温度过高设置", "充电温度过高")
                    .Add("充电温度过低设置", "充电温度过低")
                    .Add("放电温度过高设置", "放电温度过高")
                    .Add("放电温度过低设置", "放电温度过低")
                    .Add("温差过大设置", "温度差过大")
                    .Add("温升过快设置", "温升过快")
                    .Add("充电过流设置", "充电过流")
                    .Add("放电过流设置", "放电过流")
                    .Add("最大充电电流超限设置", "最大充电电流超限")
                    .Add("最大放电电流超限设置", "最大放电电流超限")
                    .Add("SOC低设置", "SOC低")
                    .Add("绝缘阻值低设置", "绝缘阻值低")
                    .Add("电芯采样故障设置", "电芯采样故障")
                    .Add("温度采样故障设置", "温度采样故障")
                    .Add("电流采样故障设置", "电流采样故障")
                    .Add("高压采样故障设置", "高压采样故障")
                    .Add("主从通信故障", "主从通信故障")
                    .Add("主正继电器粘连设置", "主正继电器粘连")
                    .Add("主负继电器粘连设置", "主负继电器粘连")
                    .Add("环境温度过高设置", "环境温度过高")
                    .Add("连接器温度过高设置", "连接器温度过高")
                    .Add("连接器温感采样故障设置", "连接器温感采样故障")

                End With

                TV.Nodes.Add("模块监控", "模块监控")
                With TV.Nodes(1).Nodes
                    .Add("BCU实时数据", "BCU实时数据")
                    .Add("BMU数据", "BMU数据")
                    .Add("历史记录", "历史记录")
                    .Add("ReadTimeData", "实时记录")

                End With
                TV.Nodes.Add("模块校准", "模块校准")
                With TV.Nodes(2).Nodes
                    .Add("日期/时间及累计数据", "日期/时间及累计数据")
                    .Add("通讯设置", "通讯设置")
                    .Add("数据校准", "数据校准")

                End With

            Case Else
                TV.Nodes.Add("参数配置", "Parameter Config")
                With TV.Nodes.Item(0).Nodes
                    .Add("模块设置", "Module Set")
                    .Add("电池簇设置", "Battery Set")
                    .Add("输入口", "Digit Input")
                    .Add("输出口", "Relay Output")
                    .Add("充电和SOC设置", "Charge And SOC")
                    .Add("充放电限流表设置", "Current Limit Table")
                    .Add("保护参数设置", "Protect")
                End With
                With TV.Nodes(0).Nodes.Item("模块设置").Nodes
                    .Add("模块设置", "Option")
                    .Add("网络设置", "Ethernet")
                End With
                With TV.Nodes(0).Nodes.Item("保护参数设置").Nodes
                    .Add("电池组总压过高设置", "Bat. Over Voltage ")
                    .Add("电池组总压过低设置", "Bat. Under Voltage ")
                    .Add("电芯压差过大设置", "Cell Unbalance")
                    .Add("电芯过压设置", "Cell Over Voltage")
                    .Add("电芯欠压设置", "Cell Under Voltage")
                    .Add("充电温度过高设置", "Charge Over Temp.")
                    .Add("充电温度过低设置", "Charge Under Temp.")
                    .Add("放电温度过高设置", "Discharge Over Temp.")
                    .Add("放电温度过低设置", "Discharge Under Temp.")
                    .Add("温差过大设置", "Temp. Unbalance")
                    .Add("温升过快设置", "Fast Temp. Raise")
                    .Add("充电过流设置", "Charge Over Current")
                    .Add("放电过流设置", "Discharge Over Current")
                    .Add("最大充电电流超限设置", "Over Maxinum Charge Cur.")
                    .Add("最大放电电流超限设置", "Over Maxinum Discharge Cur.")
                    .Add("SOC低设置", "Low SOC")
                    .Add("绝缘阻值低设置", "Low Insulation Res.")
                    .Add("电芯采样故障设置", "Cell Sample Fault")
                    .Add("温度采样故障设置", "Temp. Sample Fault")
                    .Add("电流采样故障设置", "Current Sample Fault")
                    .Add("高压采样故障设置", "Bat. Volt. Sample Fault")
                    .Add("主从通信故障", "CAN Comm. Fail")
                    .Add("主正继电器粘连设置", "Positive Relay Bond")
                    .Add("主负继电器粘连设置", "Negative Relay Bond")
                    .Add("环境温度过高设置", "High Ambient Temp.")
                    .Add("连接器温度过高设置", "Connector High Temp.")
                    .Add("连接器温感采样故障设置", "Connector Temp. Sample Fault")

                End With

                TV.Nodes.Add("模块监控", "Module Monitoring")
                With TV.Nodes(1).Nodes
                    .Add("BCU实时数据", "BCU Real Time Data")
                    .Add("BMU数据", "BMU Data")
                    .Add("历史记录", "Historical Records")
                    .Add("ReadTimeData", "ReadTime Data")
                End With
                TV.Nodes.Add("模块校准", "Module Calibrate")
                With TV.Nodes(2).Nodes
                    .Add("日期/时间及累计数据", "Date/Time and Accumulation")
                    .Add("通讯设置", "Communication")
                    .Add("数据校准", "Data Calibration")
                End With
        End Select
        ' EndUpdate comes before Expand, so the expansion is drawn once, after all nodes exist.
        TV.EndUpdate()
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()

        ' The parameter root starts out selected, so the tree opens on the module settings entry.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Opens the form for the selected node and keeps at most one such form alive through the
    ''' shared fr field. SaveFile and LoadFile later toggle that form.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        ' The previous form is closed and cleared first, so a node with no matching case leaves no
        ' form open.
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If

        TopLable.Text = e.Node.Text
        ' Matching on Name rather than Text makes the same cases work for every language branch in
        ' LoadTree.
        Select Case e.Node.Name

            ' Parent nodes open the same form as their first child; for example "参数配置" and "模块设置"
            ' both give Frm_Module.
            Case "参数配置", "模块配置", "模块设置"
                fr = New Frm_Module

            Case "网络设置"
                fr = New Frm_Net

            Case "电池簇设置"
                fr = New Frm_Battery

            Case "输入口"
                fr = New Frm_Input

            Case "输出口"
                fr = New Frm_Output

            Case "充电和SOC设置"
                fr = New Frm_Charge_Soc

            Case "充放电限流表设置"
                fr = New Frm_Current_Limit

            ' Frm_BCU_Protect serves many threshold items, and the Tag picks which one it shows.
            ' The Tag is the Chinese item name whatever the display language, so any change to
            ' these strings must match what the form expects.
            Case "保护参数设置", "电池组总压过高设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "总电压过高"

            Case "电池组总压过低设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "总电压过低"

            Case "电芯压差过大设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "电芯压差过大"

            Case "电芯过压设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "电芯过压"

            Case "电芯欠压设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "电芯欠压"

            Case "充电温度过高设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "充电温度过高"

            Case "充电温度过低设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "充电温度过低"

            Case "放电温度过高设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "放电温度过高"

            Case "放电温度过低设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "放电温度过低"

            Case "温差过大设置"
                fr = New Frm_BCU_Protect
                ' This Tag is "温度差过大", not the key without its suffix, and it is the same as the
                ' Chinese tree text for this node.
                fr.Tag = "温度差过大"

            Case "温升过快设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "温升过快"

            Case "充电过流设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "充电过流"

            Case "放电过流设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "放电过流"

            Case "最大充电电流超限设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "最大充电电流超限"

            Case "最大放电电流超限设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "最大放电电流超限"

            Case "SOC低设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "SOC低"

            Case "绝缘阻值低设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "绝缘阻值低"

            Case "电芯采样故障设置"
                ' Sampling and communication faults use Frm_Digit_Protect, also told the item
                ' through Tag, rather than the threshold form.
                fr = New Frm_Digit_Protect
                fr.Tag = "电芯采样故障"

            Case "温度采样故障设置"
                fr = New Frm_Digit_Protect
                fr.Tag = "温度采样故障"

            Case "电流采样故障设置"
                fr = New Frm_Digit_Protect
                fr.Tag = "电流采样故障"


            Case "高压采样故障设置"
                fr = New Frm_Digit_Protect
                fr.Tag = "高压采样故障"

            Case "主从通信故障"
                fr = New Frm_Digit_Protect
                fr.Tag = "主从通信故障"

            Case "绝缘模块通信故障设置"
                fr = New Frm_Digit_Protect
                fr.Tag = "绝缘模块通信故障"

            Case "主正继电器粘连设置"
                ' The two relay adhesion items have forms of their own, and no Tag is set for
                ' them.
                fr = New Frm_PRelay_Protect
            Case "主负继电器粘连设置"
                fr = New Frm_NRelay_Protect


            Case "环境温度过高设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "环境温度过高"

            Case "连接器温度过高设置"
                fr = New Frm_BCU_Protect
                fr.Tag = "连接器温度过高"

            Case "连接器温感采样故障设置"
                fr = New Frm_Digit_Protect
                fr.Tag = "连接器温感采样故障"


            ' The monitoring root and its first child both open the BCU real-time data form; the
            ' calibration root does the same with Frm_DateTime below.
            Case "模块监控", "BCU实时数据"
                fr = New FrmBcuData
            Case "BMU数据"
                fr = New FrmBmuDetail

            Case "历史记录"
                fr = New Frm_Event


            Case "ReadTimeData"
                fr = New Frm_RealTimeData

            Case "模块校准", "日期/时间及累计数据"
                fr = New Frm_DateTime

            Case "通讯设置"
                fr = New Frm_Communication

            Case "数据校准"
                fr = New frm_Adjust
        End Select

        ' A node whose key matches no case leaves fr as Nothing, so no form is shown and TopLable
        ' still shows the node's text.
        If fr Is Nothing Then Exit Sub

        ' The form title follows the node's translated text, while the Tag set above stays in
        ' Chinese.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        KeepDesignedPlace(fr)
        ' The form does not size itself to its contents: that layout never settles and stops the
        ' program under Mono.
        fr.MdiParent = Frm_MDI
        ' With no control box, the user switches forms through the tree; maximizing makes the form
        ' fill the MDI client area.
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        ' The scroll position is reset after Show, so a freshly opened form starts at its top-left
        ' corner.
        fr.AutoScrollPosition = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Writes Controller/Info (Version, ConName, IFWriteContrPassword) and Controller/Config, which
    ''' holds one element per BigConfig group with numbered children carrying a Value attribute. It
    ''' returns False without writing when the name is rejected. Exceptions from XmlWriter are not
    ''' caught here and reach the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim i As Integer = 0
        Dim SaveOK As Boolean = False
        ' Exit Function returns the Boolean default, False, so names shorter than five characters
        ' are refused.
        If Len(FileName) < 5 Then
            Exit Function
        End If

        ' Mid starting at Len-3 takes the last four characters. For "a.hgm" (length 5) that is
        ' Mid(name, 2, 4) = ".hgm"; the check ignores case, so ".HGM" also passes.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If
        ' ReadValueFlag is cleared before the Enabled toggle, while LoadFile sets it True before
        ' the same toggle. A handler on the open form can therefore tell saving from loading. fr
        ' must refer to an open form at this point.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim settings As XmlWriterSettings = New XmlWriterSettings()
        settings.Indent = True '设置文本缩进
        ' Using disposes the writer on exit, even when an exception leaves the function, so the
        ' file handle is released.
        Using writer As XmlWriter = XmlWriter.Create((FileName), settings)
            writer.WriteStartElement("Controller") '<Controller>
            '<Info>
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            ' IIf returns an Object holding 1 or 0; under Option Strict Off it is converted to the
            ' string "1" or "0", which LoadFile compares against 1.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            '<Config>
            writer.WriteStartElement("Config")

            ''''''''''''''''''''''''BigConfig_2000'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_2000.Name) '<BigConfig_2000.Name>

            ' The counter restarts for each group, so every group's children are N0001, N0002 and
            ' so on. For example, the 12th entry becomes "N0012"; past 9999 the name grows to five
            ' digits. LoadBigConfig ignores these names and uses position only.
            i = 0
            For Each Config In BigConfig_2000.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''BigConfig_2100'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_2100.Name) '<BigConfig_2100.Name>

            i = 0
            For Each Config In BigConfig_2100.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''


            ''''''''''''''''''''''''BigConfig_2200'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_2200.Name) '<BigConfig_2200.Name>

            i = 0
            For Each Config In BigConfig_2200.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''BigConfig_2300'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_2300.Name) '<BigConfig_2300.Name>

            i = 0
            For Each Config In BigConfig_2300.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''BigConfig_2400'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_2400.Name) '<BigConfig_2400.Name>

            i = 0
            For Each Config In BigConfig_2400.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''BigConfig_2500'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_2500.Name) '<BigConfig_2500.Name>

            i = 0
            For Each Config In BigConfig_2500.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''BigConfig_3500'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_3500.Name) '<BigConfig_3500.Name>

            i = 0
            For Each Config In BigConfig_3500.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            ''''''''''''''''''''''''BigConfig End ''''''''''''''''''''''''''''''


            ''''''''''''''''''''''''BigConfig_4500'''''''''''''''''''''''''''''
            writer.WriteStartElement(BigConfig_4500.Name) '<BigConfig_4500.Name>

            i = 0
            For Each Config In BigConfig_4500.ConfigList
                i += 1
                writer.WriteStartElement("N" + Format(i, "0000"))
                writer.WriteAttributeString("Value", CStr(Config.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' The two closing calls end Config and then Controller, matching the two start
            ' elements opened at the top.
            writer.WriteEndElement() '</Config>
            writer.WriteEndElement() '</Controller>
            writer.Flush()
            ' SaveOK becomes True only after every group was written and flushed.
            SaveOK = True
        End Using
        Return SaveOK
    End Function


    ''' <summary>
    ''' Restores the password flag, checks the file version against the running program and then
    ''' fills the eight groups. Any exception returns False, but groups loaded before the failure
    ''' keep their new values.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean

        Dim xmlDoc As New XmlDocument()
        ' With no resolver, XmlDocument does not fetch external DTDs or entities that the file
        ' refers to.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)
            Dim snode As XmlNode
            Dim b As UInt32
            Dim PcVersion As UInt32
            ' If the element is absent, snode is Nothing and the next line throws, which the Catch
            ' turns into False.
            snode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")

            IFWriteContrPassword = IIf(Val(snode.InnerText) = 1, True, False) '密码是否一直有效
            snode = xmlDoc.SelectSingleNode("//Version")
            Dim SplitSver1(3), SplitSver2(3) As String
            Dim Ver1, Ver2 As UInt32
            SplitSver1 = Application.ProductVersion.Split(".")
            Ver1 = CByte(SplitSver1(0)) : Ver1 = Ver1 * 256 + CByte(SplitSver1(1)) : Ver1 = Ver1 * 256 + CByte(SplitSver1(2)) : PcVersion = Ver1 * 256 + CByte(SplitSver1(3)) '软件的真实版本
            SplitSver2 = snode.InnerText.Split(".")
            Ver2 = CByte(SplitSver2(0)) : Ver2 = Ver2 * 256 + CByte(SplitSver2(1)) : Ver2 = Ver2 * 256 + CByte(SplitSver2(2)) : b = Ver2 * 256 + CByte(SplitSver2(3)) '配置文件的版本
            If Ver1 < Ver2 Then
                MsgBox(Info(info_Text.配置版本过高_升级上位机至) + "V" + SplitSver2(0) + "." + SplitSver2(1) + "." + SplitSver2(2) + "." + SplitSver2(3), MsgBoxStyle.Information)
                Return False
            End If

            ' Each group is found by its element name, so the order of groups in the file does not
            ' matter; a group missing from the file keeps its current values.
            LoadBigConfig(BigConfig_2000, xmlDoc)
            LoadBigConfig(BigConfig_2100, xmlDoc)
            LoadBigConfig(BigConfig_2200, xmlDoc)
            LoadBigConfig(BigConfig_2300, xmlDoc)
            LoadBigConfig(BigConfig_2400, xmlDoc)
            LoadBigConfig(BigConfig_2500, xmlDoc)
            LoadBigConfig(BigConfig_3500, xmlDoc)
            LoadBigConfig(BigConfig_4500, xmlDoc)

            ' Takes the second entry of the 2000 group (index 1, written as N0002) as the current
            ' password value, after that group has been loaded.
            tempPassword = BigConfig_2000.ConfigList(1).IndataValue
            ' This is the load side of the flag-and-toggle step in SaveFile. If fr is Nothing, the
            ' exception is caught and the function returns False even though the groups were
            ' already loaded.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' The Finally clause clears the local reference on every path, including the early
            ' Return False after the version message.
            xmlDoc = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Copies child Value attributes into BigCon.ConfigList by position, so the first child fills
    ''' index 0. Extra children past the list's end throw, and the exception reaches LoadFile's
    ''' Catch. With fewer children, the remaining entries keep their old values.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim j As Integer = 0
        ' The "//" search returns the first element with that name anywhere in the document, so a
        ' group name must not also be used for another element.
        Dim nodes As XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        If nodes Is Nothing Then Exit Sub
        ' XmlDocument drops the indentation whitespace written by SaveFile, because
        ' PreserveWhitespace defaults to False, so ChildNodes holds only the numbered elements.
        For Each n As XmlNode In nodes.ChildNodes
            ' Val reads the leading number of the text and gives 0 when there is none; a child
            ' without a Value attribute throws instead.
            BigCon.ConfigList(j).IndataValue = Val(n.Attributes("Value").Value)

            j += 1
        Next
    End Sub

    ''' <summary>
    ''' Runs the base class cycle first and then Main_BigCycle, so each pass finishes the common
    ''' work before the large-config processing.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean


    End Function

End Class
