Imports System.IO
Imports System.Reflection
Imports NorleNix
Imports BMS_Module2
Imports BMS_Module2.Define_880

''' <summary>The 880 part (001) against the controller stand-in over a serial pty pair (registers/HAT880.txt).</summary>
Public Class HAT880Tests
    Inherits ControllerTests

    Public Sub New()
        MyBase.New("HAT880", Function() New HAT880("HAT880", True), serial:=True)
        Common.OperatePower = 1
        Common.ComCmd.WriteJZData = 0 ' a queued write left by another test
    End Sub

    ''' <summary>Opens the form of tree node (top, child) and returns it.</summary>
    Private Overloads Function Open(ByVal top As Integer, ByVal child As Integer) As Form
        ' Picks the node by position, not by key as the base Open does, so it follows the tree
        ' order checked in Tree_EachNodeOpensItsForm: (0,0) is Frm_Delay, (1,0) frmWatch880, (1,3)
        ' Frm_Event, (2,1) frm_Adjust.
        Contr.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes(top).Nodes(child)))
        Return Common.fr
    End Function

    ''' <summary>Runs a private handler of the form (Timer1_Tick, a button's Click).</summary>
    Private Sub Run(ByVal f As Form, ByVal handler As String)
        ' The handler must be a private instance method taking sender and e; it gets Nothing as
        ' sender, and a misspelt name leaves GetMethod with Nothing, so the call throws.
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Tree_EachNodeOpensItsForm()
        ' Listed in tree order, each top node's children in turn; a tenth node runs past the
        ' array, and fewer nodes fail the count check at the end.
        Dim types() As Type = {GetType(Frm_Delay), GetType(Frm_GenAC_Frequency), GetType(frmWatch880), GetType(Frm_Power_880), GetType(Frm_Power_880_2),
                               GetType(Frm_Event), GetType(Frm_DataAnalysis), GetType(Frm_DateTime), GetType(frm_Adjust)}
        Dim i As Integer = 0
        For Each top As TreeNode In Tv.Nodes
            For Each n As TreeNode In top.Nodes
                Contr.TreeViewEvents(New TreeViewEventArgs(n))
                Assert.IsType(types(i), Common.fr)
                i += 1
            Next
        Next
        Assert.Equal(types.Length, i)
    End Sub

    <Fact>
    Public Sub Configuration_ReadIntoTheDelayFormAndItsEditWrittenBack()
        Dim f As Frm_Delay = Open(0, 0)
        ' Holding 2000 is set to 30, read into the form, edited to 40 and written back, so the
        ' final get proves the write reached the register.
        Unit.Command("holding 2000 30")
        Assert.True(WorkMain_880.ReadModConfig())
        Common.ReadValueFlag = True
        f.Enabled = False
        Assert.Equal(30, CInt(f.EditConfig_1.CValue))
        f.EditConfig_1.CValue = 40
        Common.ReadValueFlag = False
        f.Enabled = True
        Assert.True(WorkMain_880.WriteConfig())
        Assert.Equal("40", Unit.Command("get holding 2000"))
    End Sub

    <Fact>
    Public Sub Watch_ShowsTheClockAndTheInputFunctions()
        Dim f As frmWatch880 = Open(1, 0)
        RunStep(2)
        Run(f, "Timer1_Tick")
        Assert.Equal("2026-12-15(2) 10:20:30", f.Label21.Text)
        Assert.StartsWith("00", f.LabelIn1.Text)
    End Sub

    <Fact>
    Public Sub Power_ShowsTheElectricalQuantities()
        Dim f As Frm_Power_880 = Open(1, 1)
        RunStep(2)
        Run(f, "Timer1_Tick")
        Assert.Equal({"220", "380", "50.00", "120°", "123.4", "33.0", "0.97"}, {f.label32.Text, f.label35.Text, f.label41.Text, f.label39.Text, f.Label64.Text, f.Label171.Text, f.Label162.Text})
    End Sub

    <Fact>
    Public Sub RemoteAuto_SetsItsCoil()
        Dim f As frmWatch880 = Open(1, 0)
        Run(f, "Button12_Click")
        Contr.Main_Cycle()
        Assert.Equal("1", Unit.Command("get coil 15004"))
    End Sub

    <Fact>
    Public Sub Clock_WrittenFromTheDateTimePage()
        Dim f As Frm_DateTime = Open(2, 0)
        f.DateTimePicker1.Value = #3/4/2027#
        f.DateTimePicker2.Value = #3/4/2027 11:22:33 AM#
        Run(f, "TimeSet_Command_Click")
        Contr.Main_Cycle()
        ' Seven holding registers from 1100 come back as decimals: 27 for the year 2027, 3 and 4
        ' for month and day, then 2, then 11, 22 and 33 for the time.
        Assert.Equal("27 3 4 2 11 22 33", Unit.Command("get holding 1100 7"))
    End Sub

    <Fact>
    Public Sub Calibration_WritesTheS1Factor()
        Dim f As frm_Adjust = Open(2, 1)
        RunStep(2)
        RunStep(5)
        Assert.True(Common.JZCSFlag)
        f.NumericUpDown4.Value = 399
        Run(f, "Button4_Click")
        Contr.Main_Cycle()
        Assert.Equal("1050", Unit.Command("get holding 9001"))
    End Sub

    <Fact>
    Public Sub Calibration_FactorAbove65535IsMarkedTooFarOff()
        ' The factor was stored in a UShort before the 700..1300 check and threw.
        Dim f As frm_Adjust = Open(2, 1)
        Common.JZCSFlag = True
        JZCSData(7) = 1000
        RealTimeData(3) = 1
        f.NumericUpDown1.Value = 100
        Run(f, "Button11_Click")
        Assert.Equal(&HFFFF, JZDataBuf(6))
        Assert.Equal(Info(ParaSet_880.info_Text.误差太大_不能写入), f.Err.GetError(f.NumericUpDown1))
    End Sub

    <Fact>
    Public Sub Calibration_AQueuedBlockIsNotReplacedByTheS2SetButton()
        ' The S2 set button (offset 4) replaced a queued nine-entry block before it was written.
        Dim f As frm_Adjust = Open(2, 1)
        Common.JZCSFlag = True
        RealTimeData(20) = 400
        ' New Integer(8) gives nine entries, 0 to 8, so the length check fails if the button
        ' replaces the buffer with one of another size.
        JZDataBuf = New Integer(8) {}
        Common.ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Run(f, "Button13_Click")
        ' Reset before the assertion, so a failing check still leaves the shared queue empty.
        Common.ComCmd.WriteJZData = 0 ' the queue is shared with the other parts' tests
        Assert.Equal(9, JZDataBuf.Length)
    End Sub

    <Fact>
    Public Sub EventLog_ReadIntoTheFormThenCleared()
        Dim f As Frm_Event = Open(1, 3)
        Assert.True(Mod_Event.ReadEventlogF())
        f.UI_ReadLog()
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal("2026-12-15 10:20:30", f.DataGridView1.Rows(0).Cells(2).Value)
        Assert.True(Mod_Event.ClearEvent())
        Assert.Equal("0", Unit.Command("get holding 10000"))
    End Sub

    <Fact>
    Public Sub SecondLog_ReadsMoreThanSixRecordsIntoTheForm()
        ' The progress value passed 100 from the 7th record and the read failed.
        Dim f As Frm_DataAnalysis = Open(1, 4)
        ' With one address and two values, 8 goes to holding 30000 and 0 to 30001; eight rows are
        ' then expected, past the sixth record.
        Unit.Command("holding 30000 8 0")
        Assert.True(Mod_MoreEvent.ReadMoreEventlog_Big())
        Assert.Equal(8, f.ListGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub SaveFile_LoadFile_RoundTrip()
        Open(0, 0)
        Dim file As String = Path.Combine(Path.GetTempPath(), "hat880test.hgm")
        BigConfig_2800.ConfigList(3).IndataValue = 77
        Assert.True(Contr.SaveFile(file))
        ' Overwritten between save and load, so the final 77 can only come from the file.
        BigConfig_2800.ConfigList(3).IndataValue = 1
        Assert.True(Contr.LoadFile(file))
        Assert.Equal(77, CInt(BigConfig_2800.ConfigList(3).IndataValue))
    End Sub

    <Fact>
    Public Sub CoilRead_OfThreeDataBytesKeepsTheThirdByte()
        Unit.Command("coil 0-19 0")
        Unit.Command("coil 0 1") : Unit.Command("coil 9 1") : Unit.Command("coil 16 1")
        Assert.True(Common_880.ReadWriteData(Common.ModAddr, 1, 0, 20))
        ' The first two bytes share one word with the first byte high (&H102); the third byte
        ' alone makes the second word &H1.
        Assert.Equal(New UInt16() {&H102, &H1}, Common.InData)
    End Sub

    <Fact>
    Public Sub Description_OfNineteenLettersAndAChineseCharacterReadsBack()
        Dim words As String = Common.ZK.StrWord
        Try
            Config_string.控制器描述1 = "abcdefghijklmnopqrs中"
            Mod_RWWord.Config_string_Conversion_A()
            Mod_RWWord.Config_string_Conversion_B()
            ' Of the nineteen letters and one Chinese character, only the letters come back after
            ' conversion A and then B.
            Assert.Equal("abcdefghijklmnopqrs", Config_string.控制器描述1)
        Finally
            Common.ZK.StrWord = words
        End Try
    End Sub

    <Fact>
    Public Sub Picture_ATransferThatFailsOnThePortReleasesTheCommunicationHold()
        ' Closing the port first makes the picture transfer fail, so the test checks that Com_Hold
        ' is cleared on that failure path.
        Common.COM.Close()
        Assert.False(Common_880.ReadWritePic(0, 9, &H803F000, 0))
        Assert.False(Common.Com_Hold)
    End Sub
End Class
