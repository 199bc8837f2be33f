Imports System.IO
Imports NorleNix

''' <summary>
''' HBCU300/LANNENIX (one code base) against the controller stand-in (registers/HBCU300.txt).
''' Message boxes and the password dialog are answered by a timer.
''' </summary>
Public Class HBCU300Tests
    Implements IDisposable

    Private ReadOnly Unit As StandIn
    Private ReadOnly Ctrl As Common
    Private ReadOnly Tv As New TreeView
    Private WithEvents Closer As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New()
        Unit = New StandIn("HBCU300")
        Common.Frm_MDI.Show()
        Common.fr = Nothing
        Common._StopBits = 1
        Ctrl = New LANNENIX.LANNENIX("LANNENIX", True)
        Ctrl.LoadTree(Tv)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Common.fr IsNot Nothing Then Common.fr.Close()
        Common.fr = Nothing
        Common.Frm_MDI.Close()
        Closer.Dispose()
        Unit.Dispose()
    End Sub

    ''' <summary>Answers every message box and password dialog with Cancel.</summary>
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.Modal Then f.DialogResult = DialogResult.Cancel
        Next
    End Sub

    Private Function Cmd(ByVal line As String) As String
        Return Unit.Command(line)
    End Function

    ''' <summary>Runs step n of the polling cycle once.</summary>
    Private Sub RunStep(ByVal n As Integer)
        Common.WorkNum = n - 1
        Ctrl.Main_Cycle()
    End Sub

    Private Sub Open(ByVal key As String)
        Ctrl.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes.Find(key, True)(0)))
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Common.fr.Controls.Find(name, True)(0), T)
    End Function

    Private Function SavedValue(ByVal block As String, ByVal n As Integer) As String
        Dim f As String = Path.Combine(Path.GetTempPath(), "hbcu300test.hgm")
        Assert.True(Ctrl.SaveFile(f))
        Dim x As New Xml.XmlDocument
        x.Load(f)
        Return x.SelectSingleNode("//" & block & "/N" & Format(n, "0000")).Attributes("Value").Value
    End Function

    <Fact>
    Public Sub BothTypesLoadTheTreeAndOpenTheProtectionScreenOfANode()
        For Each c As Common In {New HBCU300.HBCU300("HBCU300", True), New LANNENIX.LANNENIX("LANNENIX", True)}
            c.LoadTree(Tv)
            Assert.Equal({"参数配置", "模块监控", "模块校准"}, Tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name))
            Assert.Equal(20, Tv.Nodes(0).Nodes("保护参数设置").Nodes.Count)
            c.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes.Find("SOH低", True)(0)))
            Assert.IsType(Of LANNENIX.Frm_BCU_Protect)(Common.fr)
            Assert.Equal("SOH低", Common.fr.Tag)
        Next
    End Sub

    <Fact>
    Public Sub ReadConfigurationFillsTheBlocks()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Assert.Equal("3000", SavedValue("Config_2700", 3))
        Assert.Equal("2", SavedValue("Config_2100", 1))
    End Sub

    <Fact>
    Public Sub AProtectionEditIsWrittenToTheController()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Open("总电压过高")
        Find(Of UserControl.EditConfig_)("EditConfig_4").CValue = 4321
        Common.fr.Close()
        Common.fr = Nothing
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("4321", Cmd("get holding 2702"))
    End Sub

    <Fact>
    Public Sub TheBmuScreenEditIsWrittenWhenAnotherScreenOpens()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Open("BMU设置")
        Assert.Equal(2, Find(Of UserControl.EditConfig_)("EditConfig_1").CValue)
        Find(Of NumericUpDown)("num1").Value = 20
        Open("BCU实时数据")
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("20", Cmd("get holding 2103"))
    End Sub

    <Fact>
    Public Sub AWrongPasswordWritesNothing()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Cmd("holding 2001 1234")
        Open("总电压过高")
        Find(Of UserControl.EditConfig_)("EditConfig_4").CValue = 4321
        Common.fr.Close()
        Common.fr = Nothing
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("3000", Cmd("get holding 2702"))
    End Sub

    <Fact>
    Public Sub BmuNodesFollowTheBmuCount()
        Dim bmu As TreeNode = Tv.Nodes.Find("BMU数据", True)(0)
        RunStep(2)
        Assert.Equal(2, bmu.Nodes.Count)
        Cmd("holding 264 3")
        RunStep(2)
        Assert.Equal({0, 1, 2}, bmu.Nodes.Cast(Of TreeNode).Select(Function(n) CInt(n.Tag)))
    End Sub

    <Fact>
    Public Sub BcuDataShowsTheLiveValues()
        RunStep(2)
        Open("BCU实时数据")
        Dim t = Now.AddSeconds(3)
        Do Until Find(Of Label)("Label91").Text = "768.5" OrElse Now > t
            Application.DoEvents()
        Loop
        Assert.Equal("768.5", Find(Of Label)("Label91").Text)
        Assert.Equal("BMU1-5", Find(Of Label)("Label39").Text)
    End Sub

    <Fact>
    Public Sub TheNinthBmuShowsItsCells()
        Cmd("holding 264 9")
        Cmd("holding 271-279 0x100C")
        Cmd("holding 500-999 3300")
        Common.ComCmd.RMonitorConfig = True
        Common.ComCmd.RdetailData = True
        RunStep(2)
        Open("BMU数据")
        Open("BMU9")
        Assert.Equal("3.300V", Find(Of Control)("FlowLayoutPanel1").Controls.Cast(Of UserControl.cell)().First().CellVal)
    End Sub

    <Fact>
    Public Sub TheEventLogIsReadAndCleared()
        Open("历史记录")
        Dim grid As DataGridView = Common.fr.Controls.OfType(Of DataGridView)().First()
        Common.ComCmd.ReadEventLog = True
        RunStep(7)
        Assert.Equal(2, grid.Rows.Count)
        Assert.Equal("BMS上电", grid.Rows(0).Cells(0).Value)
        Common.ComCmd.ClrEventLog = True
        RunStep(8)
        Assert.Equal(0, grid.Rows.Count)
        Assert.Equal("0 0", Cmd("get holding 10000 2"))
    End Sub

    <Fact>
    Public Sub SaveAndLoadRoundTripAndANewerFileIsRefused()
        Dim f As String = Path.Combine(Path.GetTempPath(), "hbcu300test.hgm")
        Assert.Equal("0", SavedValue("Config_2700", 3))
        File.WriteAllText(f, File.ReadAllText(f).Replace("<N0003 Value=""0"" />", "<N0003 Value=""2500"" />"))
        Assert.True(Ctrl.LoadFile(f))
        Assert.Equal("2500", SavedValue("Config_2700", 3))
        File.WriteAllText(f, File.ReadAllText(f).Replace("<Version>" & Application.ProductVersion, "<Version>255.0.0.0"))
        Assert.False(Ctrl.LoadFile(f))
    End Sub
End Class
