Imports NorleNix

''' <summary>
''' The one page the HBCU200 settings forms share: it lists entries of configuration blocks, one row per
''' entry named from the block's enum (e.g. Config_2200_Input), and shows/edits the entry's IndataValue.
''' As the other setting forms, it reads the values when the program toggles Enabled or Visible with
''' ReadValueFlag = True and writes them with ReadValueFlag = False; an edit also goes to IndataValue at once.
''' </summary>
Public Class ConfigPage
    Inherits Form

    ''' <summary>The block the page edits; an opener may point it at another controller's block of the same layout.</summary>
    Public Block As BigConfig

    Public Class Section
        ''' <summary>Nothing: the page's Block.</summary>
        Public Block As BigConfig
        Public Names As Type
        Public First As Integer
        Public Last As Integer
    End Class

    Public ReadOnly Sections As New List(Of Section)
    Protected ReadOnly Rows As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown}
    Private ReadOnly Boxes As New List(Of KeyValuePair(Of BigConfig.ConfigItem, NumericUpDown))

    ''' <summary>Lists the entries First..Last (offsets in the block, -1: up to the enum's 总数) of one block.</summary>
    Protected Sub AddSection(ByVal block As BigConfig, ByVal names As Type, Optional ByVal first As Integer = 0, Optional ByVal last As Integer = -1)
        If last < 0 Then last = [Enum].Parse(names, "总数") - 1
        Sections.Add(New Section With {.Block = block, .Names = names, .First = first, .Last = last})
    End Sub

    ''' <summary>Lists the entries whose enum name starts with prefix.</summary>
    Protected Sub AddSection(ByVal block As BigConfig, ByVal names As Type, ByVal prefix As String)
        For Each v In [Enum].GetValues(names)
            If [Enum].GetName(names, v).StartsWith(prefix) Then AddSection(block, names, v, v)
        Next
    End Sub

    Private Sub ConfigPage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Controls.Add(Rows)
        Rows.SuspendLayout()
        For Each s In Sections
            For i As Integer = s.First To s.Last
                Dim item = If(s.Block, Block).ConfigList(i)
                Dim box = AdjustPage.AddRow(Rows, [Enum].GetName(s.Names, i))
                Boxes.Add(New KeyValuePair(Of BigConfig.ConfigItem, NumericUpDown)(item, box))
                AddHandler box.ValueChanged, Sub() item.IndataValue = box.Value
            Next
        Next
        Rows.ResumeLayout()
        ReadValue()
    End Sub

    Public Sub ReadValue()
        For Each b In Boxes
            b.Value.Value = b.Key.IndataValue
        Next
    End Sub

    Public Sub WriteValue()
        For Each b In Boxes
            b.Key.IndataValue = b.Value.Value
        Next
    End Sub

    Private Sub ConfigPage_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.EnabledChanged, MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        If Common.ReadValueFlag Then ReadValue() Else WriteValue()
    End Sub
End Class

Public Class Frm_Module
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2000
        AddSection(Nothing, GetType(Config_2000_Module), 0, Config_2000_Module.网络使能 - 1)
        AddSection(Nothing, GetType(Config_2000_Module), Config_2000_Module.从机高压连接器温度检测)
    End Sub
End Class

Public Class Frm_Net
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2000
        AddSection(Nothing, GetType(Config_2000_Module), Config_2000_Module.网络使能, Config_2000_Module.dns4)
    End Sub
End Class

Public Class Frm_Communication
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2000
        AddSection(Nothing, GetType(Config_2000_Module), Config_2000_Module.模块地址, Config_2000_Module.模块地址)
        AddSection(Nothing, GetType(Config_2000_Module), Config_2000_Module.RS485_1波特率, Config_2000_Module.CAN2波特率)
    End Sub
End Class

Public Class Frm_Battery
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2100
        AddSection(Nothing, GetType(Config_2100_Battery))
    End Sub
End Class

Public Class Frm_Input
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2200
        AddSection(Nothing, GetType(Config_2200_Input))
    End Sub
End Class

Public Class Frm_Output
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2300
        AddSection(Nothing, GetType(Config_2300_Output))
    End Sub
End Class

''' <summary>2400, and the 回差值 and over-discharge entries of 4500 (Config_4500_Exp 0..5).</summary>
Public Class Frm_Charge_Soc
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_2400
        AddSection(Nothing, GetType(Config_2400_ChargeAndSoc))
        AddSection(BigConfig_4500, GetType(Config_4500_Exp), 0, Config_4500_Exp.单体过放延时)
    End Sub
End Class

''' <summary>The charge and the discharge limit tables of 3500.</summary>
Public Class Frm_Current_Limit
    Inherits ConfigPage
    Public Sub New()
        Block = BigConfig_3500
        AddSection(Nothing, GetType(Config_3500_CurrentLimit))
    End Sub
End Class

''' <summary>
''' A sampling or communication fault of block 2500, named by the Tag: its three levels (type, action,
''' delay, return delay). 主从通信故障 is the CAN1 (master-slave) communication entry of the block.
''' </summary>
Public Class Frm_Digit_Protect
    Inherits ConfigPage
    Public Sub New()
        Block = Frm_BCU_Protect.BigConfig_2500
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Dim prefix As String = CStr(Tag)
        If prefix = "主从通信故障" Then prefix = "CAN1通信故障"
        AddSection(Nothing, GetType(Config_2500_BmsProtect), prefix)
        MyBase.OnLoad(e)
    End Sub
End Class

Public Class Frm_PRelay_Protect
    Inherits ConfigPage
    Public Sub New()
        Block = Frm_BCU_Protect.BigConfig_2500
        AddSection(Nothing, GetType(Config_2500_BmsProtect), "主正继电器粘连")
    End Sub
End Class

Public Class Frm_NRelay_Protect
    Inherits ConfigPage
    Public Sub New()
        Block = Frm_BCU_Protect.BigConfig_2500
        AddSection(Nothing, GetType(Config_2500_BmsProtect), "主负继电器粘连")
    End Sub
End Class
