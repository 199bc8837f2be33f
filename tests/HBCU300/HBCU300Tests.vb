Imports System.IO
Imports NorleNix

''' <summary>
''' HBCU300/LANNENIX (one code base) against the controller stand-in (registers/HBCU300.txt).
''' Message boxes and the password dialog are answered by a timer.
''' </summary>
Public Class HBCU300Tests
    Inherits ControllerTests

    Public Sub New()
        MyBase.New("HBCU300", Function() New LANNENIX.LANNENIX("LANNENIX", True))
    End Sub

    ''' <summary>
    ''' Searches the form in Common.fr, nested controls included, and casts the first match. No
    ''' match throws IndexOutOfRangeException, and a control of the wrong type throws
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Common.fr.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Saves to one fixed temp file, then reads the Value attribute of the element under the block
    ''' whose name is N followed by n in four digits, so n = 3 reads N0003. The saved file stays on
    ''' disk, and the round-trip test edits it.
    ''' </summary>
    Private Function SavedValue(ByVal block As String, ByVal n As Integer) As String
        Dim f As String = Path.Combine(Path.GetTempPath(), "hbcu300test.hgm")
        Assert.True(Contr.SaveFile(f))
        Dim x As New Xml.XmlDocument
        x.Load(f)
        Return x.SelectSingleNode("//" & block & "/N" & Format(n, "0000")).Attributes("Value").Value
    End Function

    <Fact>
    Public Sub BothTypesLoadTheTreeAndOpenTheProtectionScreenOfANode()
        ' Both controller types must build the same three top nodes with 20 protection children,
        ' and must open LANNENIX.Frm_BCU_Protect tagged with the node key.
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
        ' Editing EditConfig_4 and closing the form before step 4 is what carries 4321 into
        ' holding register 2702.
        Open("总电压过高")
        Find(Of UserControl.EditConfig_)("EditConfig_4").CValue = 4321
        Common.fr.Close()
        Common.fr = Nothing
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("4321", Unit.Command("get holding 2702"))
    End Sub

    <Fact>
    Public Sub TheBmuScreenEditIsWrittenWhenAnotherScreenOpens()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Open("BMU设置")
        Assert.Equal(2, Find(Of UserControl.EditConfig_)("EditConfig_1").CValue)
        Find(Of NumericUpDown)("num1").Value = 20
        ' Opening another screen takes the BMU screen's edit into the configuration, so step 4
        ' writes 20 to register 2103.
        Open("BCU实时数据")
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("20", Unit.Command("get holding 2103"))
    End Sub

    <Fact>
    Public Sub TheProtectionNumberBoxesShowAndTakeTheControllerValues()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Open("总电压过高")
        ' The number box inside EditConfig_6 shows the value read, 2900, and a new box value
        ' becomes CValue at once, as a Long.
        Dim box = Find(Of UserControl.EditConfig_)("EditConfig_6").Controls.OfType(Of NumericUpDown)().Single()
        Assert.Equal(2900D, box.Value)
        box.Value = 3100
        Assert.Equal(3100L, Find(Of UserControl.EditConfig_)("EditConfig_6").CValue)
    End Sub

    <Fact>
    Public Sub TheBmuScreenWritesNotTheRowsLeftAlone()
        Common.ComCmd.RConfig = True
        RunStep(3)
        Open("BMU设置")
        Open("BCU实时数据")
        Common.ComCmd.WConfig = True
        RunStep(4)
        ' The BMU screen was opened and left without edits, so registers 2103 to 2108 hold what
        ' was read, and no row is overwritten.
        Assert.Equal("16 12 16 12 0 0", Unit.Command("get holding 2103 6"))
    End Sub

    <Fact>
    Public Sub TheCalibrationNodeShowsAndWritesTheWordsAt9000()
        Dim rows As Control = Open("模块校准").Controls(0)
        RunStep(5)
        Dim box = rows.Controls(4).Controls.OfType(Of NumericUpDown)().Single()
        ' Waits up to three seconds, pumping messages, for the calibration form to fill the box
        ' with 1000; if the time runs out, the loop ends and the later check fails.
        Dim t = Now.AddSeconds(3)
        Do Until box.Value = 1000 OrElse Now > t
            Application.DoEvents()
        Loop
        box.Value = 1050
        ' The button at row control 0 queues the write and Main_Cycle performs it; row control 4
        ' maps to register 9003, so only that word changes to 1050.
        CType(rows.Controls(0), Button).PerformClick()
        Contr.Main_Cycle()
        Assert.Equal("1000 1000 1000 1050", Unit.Command("get holding 9000 4"))
    End Sub

    <Fact>
    Public Sub AWrongPasswordWritesNothing()
        Common.ComCmd.RConfig = True
        RunStep(3)
        ' A password value of 1234 in register 2001 makes write step 4 leave register 2702 at the
        ' 3000 read earlier.
        Unit.Command("holding 2001 1234")
        Open("总电压过高")
        Find(Of UserControl.EditConfig_)("EditConfig_4").CValue = 4321
        Common.fr.Close()
        Common.fr = Nothing
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("3000", Unit.Command("get holding 2702"))
    End Sub

    <Fact>
    Public Sub BmuNodesFollowTheBmuCount()
        Dim bmu As TreeNode = Tv.Nodes.Find("BMU数据", True)(0)
        RunStep(2)
        Assert.Equal(2, bmu.Nodes.Count)
        ' Writing 3 into register 264 grows the BMU children to three at the next step 2, tagged 0
        ' to 2.
        Unit.Command("holding 264 3")
        RunStep(2)
        Assert.Equal({0, 1, 2}, bmu.Nodes.Cast(Of TreeNode).Select(Function(n) CInt(n.Tag)))
    End Sub

    <Fact>
    Public Sub BcuDataShowsTheLiveValues()
        RunStep(2)
        Open("BCU实时数据")
        Dim t = Now.AddSeconds(3)
        ' Waits up to three seconds for the form's own refresh to show 768.5.
        Do Until Find(Of Label)("Label91").Text = "768.5" OrElse Now > t
            Application.DoEvents()
        Loop
        Assert.Equal("768.5", Find(Of Label)("Label91").Text)
        Assert.Equal("BMU1-5", Find(Of Label)("Label39").Text)
    End Sub

    <Fact>
    Public Sub TheNinthBmuShowsItsCells()
        Unit.Command("holding 264 9")
        Unit.Command("holding 271-279 0x100C")
        ' Register 264 set to 9 gives nine BMUs, and 3300 in registers 500 to 999 shows as 3.300V,
        ' the value divided by 1000 with three decimals.
        Unit.Command("holding 500-999 3300")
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
        Assert.Equal("0 0", Unit.Command("get holding 10000 2"))
    End Sub

    <Fact>
    Public Sub SaveAndLoadRoundTripAndANewerFileIsRefused()
        Dim f As String = Path.Combine(Path.GetTempPath(), "hbcu300test.hgm")
        Assert.Equal("0", SavedValue("Config_2700", 3))
        ' The save above left N0003 of Config_2700 at 0; putting 2500 into the file and loading it
        ' must change what the next save writes.
        File.WriteAllText(f, File.ReadAllText(f).Replace("<N0003 Value=""0"" />", "<N0003 Value=""2500"" />"))
        Assert.True(Contr.LoadFile(f))
        Assert.Equal("2500", SavedValue("Config_2700", 3))
        File.WriteAllText(f, File.ReadAllText(f).Replace("<Version>" & Application.ProductVersion, "<Version>255.0.0.0"))
        Assert.False(Contr.LoadFile(f))
    End Sub

    <Fact>
    Public Sub ACoilReadOfThreeDataBytesKeepsTheThirdByte()
        Unit.Command("coil 0-19 0")
        Unit.Command("coil 0 1") : Unit.Command("coil 9 1") : Unit.Command("coil 16 1")
        ' Reading 20 coils returns three data bytes: coils 0, 9 and 16 set bit 0 of the first
        ' byte, bit 1 of the second and bit 0 of the third. The first word takes byte one high and
        ' byte two low, giving &H102, and the third byte stands alone in the second word.
        Assert.True(LANNENIX.Common_HBCU300.ReadWriteData(Common.ModAddr, 1, 0, 20))
        Assert.Equal(New UInt16() {&H102, &H1}, Common.InData)
    End Sub

    <Fact>
    Public Sub APictureTransferThatFailsOnThePortReleasesTheCommunicationHold()
        Common.TCP_IP = False ' the serial port, which is not open
        Try
            Assert.False(LANNENIX.Common_HBCU300.ReadWritePic(Common.ModAddr, 9, &H803F000, 0))
            ' Com_Hold must be False after the failure, and the Finally block restores TCP for the
            ' tests that follow.
            Assert.False(Common.Com_Hold)
        Finally
            Common.TCP_IP = True
        End Try
    End Sub
End Class
