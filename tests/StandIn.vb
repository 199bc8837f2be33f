Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix

''' <summary>
''' Starts the controller stand-in (stubs/ControllerStandIn) with a register file and joins
''' NorleNix.Common's master to it, over Modbus TCP on 127.0.0.1 or over a socat pty pair
''' (Modbus RTU; the test host runs with stubs/bin/ptyshim.so preloaded). Also gives Common the
''' window pieces its progress and message routines use.
''' </summary>
Public Class StandIn
    Implements IDisposable

    ''' <summary>
    ''' Found once by walking up from the test binaries' folder to the first folder that contains
    ''' "stubs".
    ''' </summary>
    Public Shared ReadOnly Root As String = FindRoot()
    Private ReadOnly Proc As Process
    Private ReadOnly Socat As Process

    Private Shared Function FindRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return dir
    End Function

    ''' <summary>
    ''' Binds port 0, reads the port the system assigned and frees it again. The port is only known
    ''' to be free at that moment.
    ''' </summary>
    Public Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Common first gets fresh window pieces, unit address 1 and Chinese texts. Its read and write
    ''' command flags are cleared so that a command left over from an earlier test does not carry
    ''' over.
    ''' </summary>
    Public Sub New(ByVal type As String, Optional ByVal serial As Boolean = False, Optional ByVal extra As String = "")
        Common.Frm_MDI = New Form With {.IsMdiContainer = True}
        Common.TopLable = New Label
        Common.LableModeName = New Label
        Common.ButtonCancel = New Button
        Common.ProgressBar = New ToolStripProgressBar
        Common.Tree = New TreeView
        Common.ModAddr = 1
        Common.Language = Common._Language.简体中文
        Common.ComCmd.RConfig = False : Common.ComCmd.WConfig = False
        Dim link As String = "", port As Integer = FreePort()
        If serial Then
            ' The pty links are named with the free port number. Their a and b ends come out of
            ' socat, and the loop waits until both links exist.
            link = Path.Combine(Path.GetTempPath(), "standin" & port)
            Socat = Process.Start("socat", String.Format("pty,raw,echo=0,link={0}a pty,raw,echo=0,link={0}b", link))
            Do Until File.Exists(link & "a") And File.Exists(link & "b")
                Threading.Thread.Sleep(20)
            Loop
            extra &= " -serial " & link & "b"
        Else
            extra &= " -tcp " & port
        End If
        Proc = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2}",
            Path.Combine(Root, "stubs/ControllerStandIn/bin/Debug/net48/ControllerStandIn.exe"), type, extra)) With
            {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Assert.Equal("ready", Proc.StandardOutput.ReadLine())
        Common.Com_Err = False : Common.USB_Com = False : Common.TestConnect = False
        If serial Then
            Common.TCP_IP = False
            ' The port is closed before it is reconfigured, because SerialPort refuses a change of
            ' PortName while the port is open.
            If Common.COM.IsOpen Then Common.COM.Close()
            Common.COM.PortName = link & "a"
            Common.COM.BaudRate = 9600
            Common.COM.Open()
        Else
            Common.TCP_IP = True
            Common.TCPClient = New ModbusTCP("127.0.0.1", port)
            Common.TCPClient.Connect()
            ' The master waits up to 5 s for the TCP connection, and a timeout is not reported.
            Dim t = Now.AddSeconds(5)
            Do Until Common.TCPClient.Connected OrElse Now > t
                Threading.Thread.Sleep(10)
            Loop
        End If
    End Sub

    ''' <summary>One stand-in command (e.g. "get holding 2001 3"), its one-line answer.</summary>
    Public Function Command(ByVal line As String) As String
        Proc.StandardInput.WriteLine(line)
        Return Proc.StandardOutput.ReadLine()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Common.TCPClient IsNot Nothing Then Common.TCPClient.DisConnect()
        If Common.COM.IsOpen Then Common.COM.Close()
        Proc.StandardInput.Close()
        If Not Proc.WaitForExit(3000) Then Proc.Kill()
        If Socat IsNot Nothing Then Socat.Kill()
    End Sub

End Class
