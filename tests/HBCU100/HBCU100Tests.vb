Imports NorleNix
Imports HBCU100.WorkMain_HBCU100
Imports HBCU100.Define_HBCU100

''' <summary>The HBCU100 part against the controller stand-in (registers/HBCU100.txt).</summary>
Public Class HBCU100Tests
    Inherits ControllerTests

    Public Sub New()
        MyBase.New("HBCU100", Function() New HBCU100.HBCU100("HBCU100", True))
    End Sub

    <Fact>
    Public Sub Protection_TheOneFormEditsHbcu100sOwnBlock()
        ' The first children of the two top nodes carry these two names, so the tree offers one
        ' protection form and one history node.
        Assert.Equal({"保护参数设置", "历史记录"}, Tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes(0).Name))
        Common.ComCmd.RConfig = True
        RunStep(3)
        Contr.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes(0)))
        Dim f As HBCU200.Frm_BCU_Protect = Common.fr
        Assert.Equal(2, f.ComboBox1.SelectedIndex)
        ' After the configuration read the form shows 4300, and the edit to 4100 must reach
        ' holding register 2502 when WriteConfig runs after the form is closed.
        Assert.Equal(4300, f.EditConfig_4.CValue)
        f.EditConfig_4.CValue = 4100
        f.Close()
        Assert.True(WriteConfig())
        Assert.Equal("4100", Unit.Command("get holding 2502"))
    End Sub

    <Fact>
    Public Sub Configuration_Block3500ReadFromCompatibleVersion20()
        Unit.Command("holding 3500 10")
        ' With compatibleVersion 19, block 3500 is not read, so its first item stays 0 although
        ' the register holds 10; at version 20 it is read.
        Common.compatibleVersion = 19
        Assert.True(ReadModConfig())
        Assert.Equal(0, CInt(BigConfig_3500.ConfigList(0).IndataValue))
        Common.compatibleVersion = 20
        Common._StopBits = 1
        Assert.True(ReadModConfig())
        Assert.Equal(10, CInt(BigConfig_3500.ConfigList(0).IndataValue))
    End Sub

    <Fact>
    Public Sub EventLog_OldFormatBelowVersion20()
        Unit.Command("holding 10000 2 0")
        ' These are two records of 24 registers each, at 10002 and 10026, after the value 2
        ' written at 10000, and compatibleVersion 19 selects the older record layout for them.
        Unit.Command("holding 10002 0x0101 0x0518 0x0D06 0x0F0E 4800 100 0 980 16 4 31000 25 10 2000 2000 32000 30000 26 24 0x0103 0x0104 0x0101 0x0102 25")
        Unit.Command("holding 10026 0x0202 0x0518 0x0D06 0x0F0E 4800 100 0 980 16 4 31000 25 10 2000 2000 32000 30000 26 24 0x0103 0x0104 0x0101 0x0102 25")
        Common.compatibleVersion = 19
        Contr.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes(1)))
        Dim grid = Common.fr.Controls.OfType(Of DataGridView).Single()
        Common.ComCmd.ReadEventLog = True
        RunStep(7)
        Assert.Equal({"总电压过低", "总电压过高"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)))
    End Sub
End Class
