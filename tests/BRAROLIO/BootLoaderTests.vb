Imports System.IO
Imports System.Reflection
Imports BRAROLIO
Imports BRAROLIO.Module2
Imports NorleNix.ControlCAN

''' <summary>
''' The boot loader's upgrade (FrmMain.Button4_Click over CAN_BOOT) against the CAN stand-in: stubs/ControlCAN.c
''' hands the frames to the controller stand-in, whose boot targets 170 and 1 keep the image they receive.
''' </summary>
Public Class BootLoaderTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "boot" & Guid.NewGuid().ToString("N"))
    Private rig As StandIn
    Private ReadOnly frm As New FrmMain

    Public Sub New()
        Directory.CreateDirectory(dir)
        Module2.Language = 0
        ' As "Start CAN" does, next to the binding (xunit runs a shadow copy of it), before Mono binds the calls
        frm.CopyAndReplaceFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Chuangxin", "ControlCAN.dll"), Path.Combine(Path.GetDirectoryName(GetType(VCI_CAN_OBJ).Module.FullyQualifiedName), "ControlCAN.dll"))
    End Sub

    ''' <summary>Starts the controller stand-in's boot targets and opens the CAN device as "Start CAN" does.</summary>
    Private Sub StartCan()
        Dim port = StandIn.FreePort()
        File.WriteAllText(Path.Combine(dir, "none.txt"), "")
        rig = New StandIn(Path.Combine(dir, "none.txt"), extra:="-can " & port & " -canboot 170,1 -image " & dir)
        Environment.SetEnvironmentVariable("STANDIN_CAN_PORT", port.ToString())
        Dim cfg As New VCI_INIT_CONFIG With {.AccMask = -1, .Filter_Renamed = 1, .Timing0 = 1, .Timing1 = &H1C}
        VCI_CloseDevice(4, 0) ' a device left open keeps the port it was opened with
        Assert.Equal(1UI, VCI_OpenDevice(4, 0, 0))
        Assert.Equal(1UI, VCI_InitCAN(4, 0, 0, cfg))
        Assert.Equal(1UI, VCI_StartCAN(4, 0, 0))
        m_devtype = 4 : m_devind = 0 : m_cannum = 0 : m_startCan = 1
    End Sub

    ''' <summary>Puts one scanned module in the grid, checked, and a firmware file as "Open File" does.</summary>
    Private Function Prepare(ByVal info As moduleInfoStruct, ByVal fileName As String, ByVal fwType As UInt16) As Byte()
        GetType(FrmMain).GetMethod("DgvIncreamentModuleInfo", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {frm.DataGridView1, 0, info})
        frm.DataGridView1.Item(0, 0).Value = True
        Dim image(2499) As Byte
        Call New Random(7).NextBytes(image)
        File.WriteAllBytes(Path.Combine(dir, fileName), image)
        SetField("FileName", Path.Combine(dir, fileName))
        SetField("firmwareName", Path.GetFileNameWithoutExtension(fileName))
        SetField("openFileFwType", fwType)
        Return image
    End Function

    Private Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(FrmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, value)
    End Sub

    ''' <summary>Clicks "Upgrade"; closes each message box it shows and returns their texts.</summary>
    Private Function Upgrade() As List(Of String)
        Dim shown As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                   shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        GetType(FrmMain).GetMethod("Button4_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {Nothing, EventArgs.Empty})
        t.Stop()
        Return shown
    End Function

    <Fact>
    Public Sub Upgrade_WritesTheFirmwareImageIntoTheModule()
        StartCan()
        Dim info As moduleInfoStruct
        Assert.Equal(CAN_BOOT.CAN_SEND_RESULT.ACK_SUCCESS, CAN_BOOT.CAN_Send_Check(1, info))
        Dim image = Prepare(info, "HBMU300_V12.bin", 1)
        Assert.Empty(Upgrade())
        Assert.Equal(image, File.ReadAllBytes(Path.Combine(dir, "module1.bin")))
        Assert.Equal(Module2.Info(InfoStrIndex.升级成功), frm.DataGridView1.Item(4, 0).Value)
    End Sub

    <Fact>
    Public Sub Upgrade_FailsWhenTheModuleNeverAnswersCheck()
        StartCan()
        Dim info As moduleInfoStruct
        Assert.Equal(CAN_BOOT.CAN_SEND_RESULT.ACK_SUCCESS, CAN_BOOT.CAN_Send_Check(1, info))
        Prepare(info, "HBMU300_V12.bin", 1)
        Assert.Equal("ok", rig.Command("can mute 1"))
        Assert.Equal({"模块未应答或数据错误(Check)"}, Upgrade())
        Assert.Equal("升级失败", frm.DataGridView1.Item(4, 0).Value)
    End Sub

    <Fact>
    Public Sub Upgrade_RefusesAnHbmuFileForTheBcu()
        m_startCan = 1
        Prepare(New moduleInfoStruct With {.moduleID = 170, .moduleType = 1}, "HBMU300_V12.bin", 1)
        Assert.Equal({"升级的模块中包含BCU,请选择BMU"}, Upgrade())
        Assert.Equal("", frm.DataGridView1.Item(4, 0).Value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If rig IsNot Nothing Then
            VCI_CloseDevice(4, 0)
            rig.Dispose()
        End If
        m_startCan = 0
        frm.Dispose()
        Directory.Delete(dir, True)
    End Sub

End Class
