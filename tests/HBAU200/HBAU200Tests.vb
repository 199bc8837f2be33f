Imports System.IO
Imports System.Reflection
Imports NorleNix
Imports HBAU200
Imports HBAU200.Define_HBAU200

''' <summary>The HBAU200 part against the controller stand-in (stubs/ControllerStandIn, registers/HBAU200.txt).</summary>
Public Class HBAU200Tests
    Inherits ControllerTests

    Public Sub New()
        MyBase.New("HBAU200", Function() New HBAU200.HBAU200("HBAU200", True))
    End Sub

    ''' <summary>
    ''' Walks the tree from Tv.Nodes by child index, one level per argument, so Node(1, 0, 1) is the
    ''' second child of the first child of the second top node. An index out of range throws, and
    ''' with no arguments the result is Nothing.
    ''' </summary>
    Private Function Node(ByVal ParamArray path() As Integer) As TreeNode
        Dim nodes As TreeNodeCollection = Tv.Nodes
        Dim n As TreeNode = Nothing
        For Each i In path
            n = nodes(i) : nodes = n.Nodes
        Next
        Return n
    End Function

    ''' <summary>
    ''' Runs the form's private Timer1_Tick handler once through reflection, with no sender, so the
    ''' labels refresh at once instead of waiting for the form's own timer.
    ''' </summary>
    Private Sub Tick(ByVal f As Form)
        f.GetType().GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LiveData_FillTheOverviewAndOneNodePerHbcuThatReadsItsUnit()
        ' Selecting the first child of the second top node opens the BAU data form in Common.fr,
        ' and after step 2 that node holds three children.
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(1, 0)))
        RunStep(2)
        Assert.Equal(3, Node(1, 0).Nodes.Count)
        Dim bau As Frm_BAUData = Common.fr
        Tick(bau)
        Assert.Equal("85.6%", bau.Label13.Text)
        Assert.Equal("BMU2-5", bau.Label39.Text)
        Assert.True(bau.BtnA_1.Visible)
        Assert.False(bau.BtnA_2.Visible)

        ' Selecting the second of those children sets BCU_ModAddr to 1, so it is the child's index
        ' that chooses the unit address.
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(1, 0, 1)))
        Assert.Equal(1, BCU_ModAddr)
        RealTimeData_BCU(3) = 0
        RunStep(2)
        Dim bcu As Frm_BcuData = Common.fr
        Tick(bcu)
        Assert.Equal("768.0", bcu.Label91.Text)
        Assert.Equal(12, BMU_Cell_Counts(0))

        ' Writing 2 into holding register 68 drops the child count to two at the next step 2, so
        ' the children follow that register and are not fixed when first built.
        Assert.Equal("ok", Unit.Command("holding 68 2"))
        RunStep(2)
        Assert.Equal(2, Node(1, 0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub Configuration_ReadIntoTheModuleFormAndItsEditWrittenBack()
        Assert.True(ReadModConfig())
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(0, 0)))
        Dim f As Frm_Module = Common.fr
        ' Register 2003 was read as 3 into EditConfig_2, and the edit to 5 has to reach the
        ' configuration before WriteConfig runs.
        Assert.Equal(3, f.EditConfig_2.CValue)
        f.EditConfig_2.CValue = 5
        ' Clearing ReadValueFlag and then switching Enabled off and on carries the editor value
        ' into the configuration here, and the check on register 2003 shows it arrived.
        Common.ReadValueFlag = False
        f.Enabled = False
        f.Enabled = True
        Assert.True(WriteConfig())
        Assert.Equal("5", Unit.Command("get holding 2003"))
        Assert.Equal("318", Unit.Command("get holding 2001")) ' the password read is written back unchanged
    End Sub

    <Fact>
    Public Sub Calibration_WritesTheFactorOfTheFirstSensor()
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(2, 0)))
        RunStep(2)
        RunStep(5)
        Dim f As frm_Adjust = Common.fr
        ' The reference value 10000 and Button29 queue a factor for the first sensor, and
        ' Main_Cycle then performs the write that puts 980 into register 9000.
        f.NumericUpDown19.Value = 10000
        f.Button29.PerformClick()
        Contr.Main_Cycle()
        Assert.Equal("980", Unit.Command("get holding 9000"))
    End Sub

    <Fact>
    Public Sub Calibration_ShowsAnOpenSensorAsPlusSigns()
        ' Sensor 2 reads FFFF FFFF: the sum once overflowed Integer and threw.
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(2, 0)))
        RunStep(2)
        Common.ComData_Err = False
        Dim f As frm_Adjust = Common.fr
        Tick(f)
        ' Label55 still shows the first sensor's reading, while the open sensor's label shows plus
        ' signs instead of a number.
        Assert.Equal("10200", f.Label55.Text)
        Assert.Equal("+ + +", f.Label13.Text)
    End Sub

    <Fact>
    Public Sub Calibration_SetAllRefusesASensorThatReadsZero()
        ' Sensor 2 reading 0 made its factor infinite, and storing it threw.
        Assert.Equal("ok", Unit.Command("holding 87 0 0"))
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(2, 0)))
        RunStep(2)
        RunStep(5)
        Dim f As frm_Adjust = Common.fr
        f.NumericUpDown19.Value = 10000
        ' Button27 sets every sensor at once, and with one sensor at zero it must queue nothing,
        ' so WriteJZData stays 0.
        f.Button27.PerformClick()
        Assert.Equal(0, CInt(Common.ComCmd.WriteJZData))
    End Sub

    <Fact>
    Public Sub EventLog_ReadNewestFirstIntoTheFormThenCleared()
        Contr.TreeViewEvents(New TreeViewEventArgs(Node(1, 1)))
        ' ReadEventlogFV1 fills EventRecord from the unit, and UI_ReadLog then puts those records
        ' into the grid, one row per record.
        Assert.True(ReadEventlogFV1())
        Dim f As Frm_Event = Common.fr
        f.UI_ReadLog()
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        ' EventRecord(0) is the newest of the two records.
        Assert.Equal("5", EventRecord(0).EventItem)
        Assert.Equal("2026-12-15", EventRecord(0).EventDate)
        Assert.True(ClearEvent())
        Assert.Equal("0", Unit.Command("get holding 10000"))
    End Sub

    <Fact>
    Public Sub SaveFile_LoadFile_RoundTripAndANewerFileIsRefused()
        Dim file As String = Path.Combine(Path.GetTempPath(), "hbau200test.hgm")
        BigConfig_2400.ConfigList(10).IndataValue = 77
        ' Item 10 of BigConfig_2400 makes a round trip: 77 is saved, overwritten with 1 in memory,
        ' and restored from the file.
        Assert.True(Contr.SaveFile(file))
        BigConfig_2400.ConfigList(10).IndataValue = 1
        Assert.True(Contr.LoadFile(file))
        Assert.Equal(77, CInt(BigConfig_2400.ConfigList(10).IndataValue))
        ' SaveFile refuses a path with the .xml extension and returns False.
        Assert.False(Contr.SaveFile(Path.ChangeExtension(file, ".xml")))

        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<Version>" & Application.ProductVersion, "<Version>255.0.0.0"))
        BigConfig_2400.ConfigList(10).IndataValue = 1
        ' English is chosen for the refusal message, and the Finally block puts simplified Chinese
        ' back, because other tests share Common.Language.
        Common.Language = Common._Language.英文
        Try
            ' The refusal shows a message box; answer it from a timer.
            Dim t As New Timer With {.Interval = 500, .Enabled = True}
            AddHandler t.Tick, Sub()
                                   ' Every 500 ms this closes any open form whose type name
                                   ' contains MessageBox, so LoadFile's modal box cannot hold up
                                   ' the run.
                                   For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                       m.Close()
                                   Next
                               End Sub
            Assert.False(Contr.LoadFile(file))
            t.Dispose()
        Finally
            Common.Language = Common._Language.简体中文
        End Try
        Assert.Equal(1, CInt(BigConfig_2400.ConfigList(10).IndataValue))
    End Sub
End Class
