Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports NorleNix
Imports HBMU300.Define_HBMU300

''' <summary>The HBMU300 family (010, 011, 012) against the controller stand-in (registers/HBMU300*.txt, HPBMU100-48.txt).</summary>
Public Class HBMU300Tests
    Implements IDisposable

    ''' <summary>
    ''' Start creates this, so in tests that never call Start it stays Nothing: Ask would throw
    ''' there, and Dispose skips it.
    ''' </summary>
    Private Sim As StandIn
    ''' <summary>
    ''' The controller the current test drives; Open and the tests set it, and CycleStep runs its
    ''' Main_Cycle.
    ''' </summary>
    Private Contr As Common
    Private ReadOnly Tv As New TreeView

    ''' <summary>
    ''' Without a shared base class, each test builds a fresh MDI parent here and resets the shared
    ''' Common flags and command state left by earlier tests, on Modbus TCP at address 1.
    ''' </summary>
    Public Sub New()
        Common.Frm_MDI = New Form With {.IsMdiContainer = True}
        Common.Frm_MDI.Show()
        Common.ProgressBar = New ToolStripProgressBar
        Common.TopLable = New Label
        Common.ModAddr = 1
        Common.CAN = False : Common.TCP_IP = True : Common.USB_Com = False : Common.Com_Err = False
        Common.ComCmd.WriteJZData = 0 : Common.ComCmd.ReadJZData = False : Common.ComCmd.RdetailData = False : Common.ComCmd.RMonitorConfig = False : Common.ComCmd.times = 0
    End Sub

    ''' <summary>Starts the stand-in with registers/TYPE.txt (extra: more options), joined over Modbus TCP.</summary>
    Private Sub Start(ByVal type As String, Optional ByVal extra As String = "")
        Sim = New StandIn(Path.Combine(StandIn.Root, "stubs", "ControllerStandIn", "registers", type & ".txt"), False, extra)
        Common.Frm_MDI.Show() ' its children load only when it is shown
    End Sub

    ''' <summary>
    ''' Closes the open form before its MDI parent, then stops the StandIn if one was started.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Common.fr IsNot Nothing Then Common.fr.Close() : Common.fr = Nothing
        Common.Frm_MDI.Close()
        If Sim IsNot Nothing Then Sim.Dispose()
    End Sub

    Private Function Ask(ByVal cmd As String) As String
        Return Sim.Command(cmd)
    End Function

    ''' <summary>Runs the polling cycle at step n.</summary>
    Private Sub CycleStep(ByVal n As Integer)
        Common.WorkNum = n - 1
        Contr.Main_Cycle()
    End Sub

    ''' <summary>Selects the node named key (as a click in the tree does) and returns the form it opened.</summary>
    Private Function Open(ByVal c As Common, ByVal key As String) As Form
        ' Open also makes c the controller for later CycleStep calls and reloads the tree each
        ' time; a key that is not found throws IndexOutOfRangeException.
        Contr = c
        Contr.LoadTree(Tv)
        Contr.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes.Find(key, True)(0)))
        Return Common.fr
    End Function

    ''' <summary>
    ''' Calls a private event handler of the form by name through reflection, with no sender and
    ''' empty arguments.
    ''' </summary>
    Private Sub Invoke(ByVal f As Form, ByVal handler As String)
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub EachClassTreeOpensItsForms()
        For Each cs In {New Object() {New HBMU300.HBMU300("HBMU300"), "HBMU300.Frm_BMUDetail HBMU300.frm_Adjust"},
                        New Object() {New HBMU300_32.HBMU300_32("HBMU300-32"), "HBMU300_32.Frm_BMUDetail HBMU300_32.frm_Adjust"},
                        New Object() {New QUAMERA.QUAMERA("HPBMU100-48"), "HBMU300.frm_Adjust"}}
            ' Each row pairs a controller with the full type names of the forms its top nodes
            ' open; QUAMERA's tree has one top node and opens HBMU300.frm_Adjust.
            Contr = cs(0)
            Contr.LoadTree(Tv)
            ' The keys are collected before the Select below, because each Open reloads the tree.
            Dim keys = Tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes(0).Name).ToList()
            Assert.Equal(cs(1), String.Join(" ", keys.Select(Function(k) Open(Contr, k).GetType().FullName)))
        Next
    End Sub

    <Fact>
    Public Sub ACalibrationScreenWiderThanItsPlaceOpensAtItsTopLeftAndScrollsSideways()
        Dim f = Open(New HBMU300.HBMU300("HBMU300"), "数据校准")
        Assert.Equal(Point.Empty, f.AutoScrollPosition)
        Assert.InRange(f.Controls.Find("Panel1", False)(0).Left, 0, 20) ' its designed place, not off the left edge
        Assert.True(f.HorizontalScroll.Visible)
    End Sub

    <Fact>
    Public Sub BmuDetailShowsLiveCellsAndTemperatures()
        Start("HBMU300")
        Dim f As HBMU300.Frm_BMUDetail = Open(New HBMU300.HBMU300("HBMU300"), "BMU数据")
        CycleStep(2)
        Invoke(f, "Timer1_Tick") ' builds the tiles
        Invoke(f, "Timer1_Tick")
        Assert.Equal(64, f.Panel2.Controls.Count)
        Assert.Equal(32, f.Panel3.Controls.Count)
        Dim cells = f.Panel2.Controls.Cast(Of UserControl.cell).ToList()
        Assert.Equal("3.312 V", cells(0).CellVal)
        Assert.Equal(Color.Orange, cells(1).CellIndexBackColor)      ' balancing bit of cell 2
        Assert.Equal(Color.LightCoral, cells(3).CellIndexBackColor)  ' 3.320 - 3.308 > 0.010
        ' These are the highest and lowest cell voltages, followed by their cell numbers, 4# and
        ' 3#.
        Assert.Equal({3.32, 3.308}, {CDbl(f.Label33.Text), CDbl(f.Label34.Text)})
        Assert.Equal({"4#", "3#"}, {f.Label38.Text, f.Label39.Text})
        Assert.Equal({"25 ℃", "26 ℃"}, {CType(f.Panel3.Controls(0), UserControl.cell).CellVal, CType(f.Panel3.Controls(1), UserControl.cell).CellVal})
        Assert.Equal({"26", "25", "30", "31"}, {f.Label57.Text, f.Label56.Text, f.Label115.Text, f.Label8.Text})
    End Sub

    <Fact>
    Public Sub BmuDetail32ShowsItsOwnLayout()
        Start("HBMU300-32")
        Dim f As Form = Open(New HBMU300_32.HBMU300_32("HBMU300-32"), "BMU数据")
        CycleStep(2)
        Invoke(f, "Timer1_Tick") ' fails on the empty panels and rebuilds them
        Invoke(f, "Timer1_Tick") ' rebuilds them again (refFirst)
        Invoke(f, "Timer1_Tick")
        Dim b = CType(f, HBMU300.Frm_BMUDetail)
        Assert.Equal({32, 16}, {b.Panel2.Controls.Count, b.Panel3.Controls.Count})
        Assert.Equal("25 ℃", CType(b.Panel3.Controls(0), UserControl.cell).CellVal)
        Assert.Equal({"30", "31"}, {b.Label115.Text, b.Label8.Text})
    End Sub

    <Fact>
    Public Sub BmuDetail32TemperatureExtremesCountSensor1()
        Start("HBMU300-32")
        Dim f = CType(Open(New HBMU300_32.HBMU300_32("HBMU300-32"), "BMU数据"), HBMU300.Frm_BMUDetail)
        ' Each case writes one value to holding register 32 and expects five labels; the fifth is
        ' the first minus the third, 27 − 25 = 2 and 26 − 20 = 6.
        For Each t In {New Object() {"0x1A1B", "27 1# 25 3# 2"}, New Object() {"0x1A14", "26 2# 20 1# 6"}}
            Ask("holding 32 " & t(0))
            CycleStep(2)
            For i = 1 To 3
                Invoke(f, "Timer1_Tick") ' the first two build the panels
            Next
            Assert.Equal(t(1), String.Join(" ", {f.Label57.Text, f.Label48.Text, f.Label56.Text, f.Label49.Text, f.Label52.Text}))
        Next
    End Sub

    <Fact>
    Public Sub CalibrationOfOneSensorReachesItsRegister()
        Start("HPBMU100-48")
        Dim f As Form = Open(New QUAMERA.QUAMERA("HPBMU100-48"), "数据校准")
        CycleStep(5)
        Assert.True(Common.JZCSFlag)
        ' Box 3 maps to register 9002, and its value 10500 is written as one tenth, 1050, while
        ' the other three words stay 1000.
        CType(f.Controls.Find("numUpDown3", True)(0), NumericUpDown).Value = 10500
        Invoke(f, "btn3_Click")
        Contr.Main_Cycle()
        Assert.Equal("1000 1000 1050 1000", Ask("get holding 9000 4"))
    End Sub

    ''' <summary>Opens the CAN device as "Start CAN" does. A method of its own: Mono binds the library when a method calling it is compiled, after the copy.</summary>
    Private Shared Sub OpenCan()
        ControlCAN.VCI_CloseDevice(4, 0) ' a device another test left open sends to its port
        ' Both statuses are cleared so that OpenClose_CAN opens the device; the CAN test calls it
        ' once more at its end, while the device is open.
        Common._CAN_StartStatus = False : Common._CAN_ConnectStatus = False
        Assert.True(CBool(HBMU300.CAN_BOOT_HBMU300.OpenClose_CAN()))
    End Sub

    <Fact>
    Public Sub CanReadsTheLiveRegistersAndTheModuleInformation()
        ' Binding a UdpClient to port 0 takes a free port from the system. It is closed so the
        ' StandIn can bind that port through -can, and the same number goes into STANDIN_CAN_PORT.
        Dim u As New UdpClient(0)
        Dim port = CType(u.Client.LocalEndPoint, IPEndPoint).Port
        u.Close()
        Start("HBMU300", "-can " & port)
        Environment.SetEnvironmentVariable("STANDIN_CAN_PORT", port.ToString())
        ' Delete first, as the program's CopyAndReplaceFile does: copying over the library in place would
        ' rewrite the pages of the copy Mono has loaded, and the next call into it crashes.
        Dim dll As String = Path.Combine(Path.GetDirectoryName(GetType(ControlCAN.VCI_CAN_OBJ).Module.FullyQualifiedName), "ControlCAN.dll")
        File.Delete(dll)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Chuangxin", "ControlCAN.dll"), dll)
        OpenCan()
        ' With CAN set, step 2 reads the live registers over the opened device.
        Common.CAN = True
        Contr = New HBMU300.HBMU300("HBMU300")
        Common.ComCmd.RdetailData = True
        CycleStep(2)
        Assert.Equal(New UShort() {33120, 33150, 33080, 33200}, RealTimeData.Take(4).ToArray())
        ' CAN_ModInfo for address 1 fills InData with the module information.
        Assert.True(HBMU300.CAN_BOOT_HBMU300.CAN_ModInfo(1, 50000, 40))
        Assert.Equal(&H4248, CInt(Common.InData(0))) ' "HB"
        HBMU300.CAN_BOOT_HBMU300.OpenClose_CAN()
    End Sub

    <Fact>
    Public Sub SaveAndLoadKeepTheBmuConfiguration()
        Contr = New HBMU300.HBMU300("HBMU300")
        ' A Guid name keeps this file apart from every other test's file.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".hgm")
        BigConfig_BMUConfig.ConfigList(17).IndataValue = 12
        Assert.True(Contr.SaveFile(file))
        BigConfig_BMUConfig.ConfigList(17).IndataValue = 0
        Assert.True(Contr.LoadFile(file))
        Assert.Equal(12, CInt(BigConfig_BMUConfig.ConfigList(17).IndataValue))
    End Sub

    <Fact>
    Public Sub CalibrationWriteSkipsEntriesOf65535()
        Start("HBMU300")
        Contr = New HBMU300.HBMU300("HBMU300")
        ' The write starts at register 9010. The 65535 entry is skipped, so 9011 keeps the 1000 it
        ' held, and WriteJZData returns to 0 when done.
        JZDataBuf = New Long() {1100, 65535, 1200}
        Common.ComCmd.WriteJZData = 9010
        Contr.Main_Cycle()
        Assert.Equal("1100 1000 1200", Ask("get holding 9010 3"))
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
    End Sub

    <Fact>
    Public Sub RestoreDefaultOfSensors17To32WritesTheirOwnRegisters()
        Start("HBMU300-32")
        ' All 32 words are set to 1100 first. Button71 restores sensors 17 to 32, registers 9016
        ' to 9031, to 1000, so 9014 and 9015 keep 1100.
        Ask("holding 9000-9031 1100")
        Dim f As Form = Open(New HBMU300_32.HBMU300_32("HBMU300-32"), "数据校准")
        CycleStep(5)
        Invoke(f, "Button71_Click")
        Contr.Main_Cycle()
        Assert.Equal("1100 1100 1000 1000", Ask("get holding 9014 4"))
        Assert.Equal("1000", Ask("get holding 9031"))
    End Sub

    <Fact>
    Public Sub NtcReadingWithTheHighWordFrom0x8000IsShown()
        Dim f As Form = Open(New QUAMERA.QUAMERA("HPBMU100-48"), "数据校准")
        Common.ComData_Err = False
        ' The reading joins high word and low word: 32768 × 65536 + 5 = 2147483653, which is above
        ' Integer.MaxValue, so it shows only if the sum is kept in a wider type.
        BmuNTCData(0) = 5 : BmuNTCData(1) = &H8000
        Invoke(f, "Timer1_Tick")
        Assert.Equal("2147483653", f.Controls.Find("lb1", True)(0).Text)
    End Sub

    <Fact>
    Public Sub APictureTransferThatFailsOnThePortReleasesTheCommunicationHold()
        Common.TCP_IP = False ' the serial port, which is not open
        ' The serial port is closed if an earlier test left it open, so the transfer surely fails
        ' on it.
        If Common.COM.IsOpen Then Common.COM.Close()
        Assert.False(HBMU300.Common_HBMU300.ReadWritePic(1, 9, &H803F000, 0))
        Assert.False(Common.Com_Hold)
    End Sub
End Class
