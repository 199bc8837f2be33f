Imports System.IO
Imports System.Reflection
Imports JALLATIA

''' <summary>
''' The main program's window (the default FrmMain the program's modules use), driven through its
''' menus; its message boxes are answered OK and their texts kept in Shown.
''' </summary>
Public Class JALLATIATests

    ''' <summary>
    ''' Message-box texts that the Answer timer captures, in the order they appeared. The tests
    ''' check this list with Contains or Count. xUnit builds a new instance of this class for each
    ''' test, so the list starts empty in every test.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)
    Private Answer As Timer
    Private standInProc As Process
    Private f As FrmMain
    ''' <summary>What the answering timer types into the password dialog.</summary>
    Private Password As String

    ''' <summary>
    ''' Runs body with the program's FrmMain of the calling thread shown (My.Forms keeps one per
    ''' thread, and its timers run on that thread), its message boxes answered; then closes it on
    ''' the same thread, so its polling timer stops before other tests pump that thread's messages.
    ''' </summary>
    Private Sub Run(ByVal body As Action)
        ' This is a Windows Forms timer, so it ticks only while the thread dispatches messages. A
        ' message box opened by PerformClick runs its own modal loop, and Pump calls DoEvents.
        ' Either one lets the 100 ms ticks answer the boxes. A body that blocks without pumping
        ' would leave a box unanswered.
        Answer = New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    ' ToList takes a snapshot of the open forms. Answering a modal
                                    ' form closes it and removes it from Application.OpenForms,
                                    ' and that would break a live enumeration.
                                    For Each m As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                        ' The private field msgbox_text is read by reflection.
                                        ' Modal forms that lack this field give Nothing, so they
                                        ' are answered without being recorded.
                                        Dim t = m.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        If t IsNot Nothing Then Shown.Add(CStr(t.GetValue(m)))
                                        ' The password dialog is handled through its own accept
                                        ' button, so the dialog's accept logic runs on the text
                                        ' typed from Password. Just setting DialogResult would
                                        ' skip that logic.
                                        If TypeOf m Is NorleNix.Dialogs.InPW Then
                                            m.Controls.OfType(Of TextBox)().First().Text = Password
                                            CType(m.AcceptButton, Button).PerformClick()
                                        Else
                                            ' Setting DialogResult on a modal form closes it and
                                            ' returns OK to the code that called ShowDialog.
                                            m.DialogResult = DialogResult.OK
                                        End If
                                    Next
                                End Sub
        Answer.Start()
        ' The language is fixed to Simplified Chinese because the tests compare the Chinese
        ' message and status texts.
        NorleNix.Common.Language = NorleNix.Common._Language.简体中文
        ' If this thread has no FrmMain instance yet, reading the default instance creates one.
        f = JALLATIA.My.MyProject.Forms.FrmMain
        f.Show()
        Try
            body()
        Finally
            ' Teardown first stops the timer so no later tick answers another test's dialogs. It
            ' then clears the chosen controller so the next test starts with none selected.
            Answer.Stop()
            Define.CurrentContr = Nothing
            ' After the default instance is closed, the next read of My.Forms' FrmMain creates a
            ' fresh form.
            f.Close()
            If standInProc IsNot Nothing Then standInProc.Kill() : standInProc.WaitForExit()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the thread's messages flowing (timer ticks, form events) until done returns True or
    ''' the seconds run out. A timeout is not a failure here; the assertions that follow decide. For
    ''' example, Pump(Function() False, 1) simply pumps for one second.
    ''' </summary>
    Private Shared Sub Pump(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim t = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > t
            Application.DoEvents()
            ' The 10 ms sleep between DoEvents calls keeps the wait from spinning the CPU.
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Points the TCP port box at a free port (with the controller stand-in on it if type is given).</summary>
    Private Sub UsePort(ByVal type As String)
        ' The port was free when it was probed. With type = Nothing, nothing listens on it, so a
        ' connection attempt fails.
        Dim port = Tests.StandIn.FreePort()
        If type IsNot Nothing Then
            standInProc = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} -tcp {2}",
                Path.Combine(Tests.StandIn.Root, "stubs/ControllerStandIn/bin/Debug/net48/ControllerStandIn.exe"), type, port)) With
                {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
            Assert.Equal("ready", standInProc.StandardOutput.ReadLine())
        End If
        ' TCP/IP is chosen in the port box before the port number is entered.
        f.PortToolStripComboBox.Text = "TCP/IP"
        f.txt_Port.Text = port.ToString()
    End Sub


    <Fact>
    Public Sub Start_ShowsTheMainWindowWithAMenuItemPerController()
        Run(Sub()
            Assert.Same(f, NorleNix.Common.Frm_MDI)
            Assert.True(f.IsMdiContainer)
            ' The counts 9 and 254 are the item counts the form is expected to build at start.
            Assert.Equal(9, f.NewToolStripMenuItem.DropDownItems.Count)
            Assert.Equal(254, f.ModAddrToolStripComboBox.Items.Count)
            Assert.Contains("TCP/IP", f.PortToolStripComboBox.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAController_FillsTheTreeAndOpensItsFirstPage()
        Run(Sub()
            ' Choosing this menu item must set a QUAMERA controller as current, fill the tree,
            ' open a child window and put the model name and product version in the title.
            f.HPBU10048ToolStripMenuItem.PerformClick()
            Assert.IsType(Of QUAMERA.QUAMERA)(Define.CurrentContr)
            Assert.NotEmpty(f.TreeView1.Nodes)
            Assert.NotEmpty(f.MdiChildren)
            Assert.StartsWith("JALLATIA-HPBMU100-48  V" & Application.ProductVersion, f.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadConfiguration_OverTcp_FromTheStandIn()
        Run(Sub()
            UsePort("HBAU200")
            f.TSM_HBAU200.PerformClick()
            ' This waits for the program to clear notMatchVerFlag after connecting, before the
            ' read is started.
            Pump(Function() Not NorleNix.Common.notMatchVerFlag, 20)
            ' The flag is reset first, so that a True afterwards can only come from this read.
            NorleNix.Common.ReadValueFlag = False
            f.ReadToolStripMenuItem.PerformClick()
            Pump(Function() Shown.Contains("读取配置完成"), 30)
            Assert.True(NorleNix.Common.ReadValueFlag)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadConfiguration_WithNoControllerAnswering_IsDroppedAndShownAsACommunicationFault()
        Run(Sub()
            UsePort(Nothing)
            f.TSM_HBAU200.PerformClick()
            NorleNix.Common.ReadValueFlag = False
            f.ReadToolStripMenuItem.PerformClick()
            ' This waits until the read command flag drops, then pumps one more second so the
            ' status label can update before it is checked.
            Pump(Function() Not NorleNix.Common.ComCmd.RConfig, 20)
            Pump(Function() False, 1)
            Assert.False(NorleNix.Common.ReadValueFlag)
            Assert.Equal("通讯失败", f.ModConnToolStripStatusLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAController_OnASerialPortThatDoesNotExist_ReportsTheError()
        Run(Sub()
            ' The serial device named here does not exist, so opening it fails. The test expects
            ' Com_Err to be set and exactly two message boxes.
            f.PortToolStripComboBox.Text = "/dev/ttyNONE"
            f.TSM_HBAU200.PerformClick()
            Assert.True(NorleNix.Common.Com_Err)
            Assert.Equal(2, Shown.Count)
            f.PortToolStripComboBox.Text = "TCP/IP"
            End Sub)
    End Sub
    <Fact>
    Public Sub ReadConfiguration_OverTheSerialPair_FromTheStandIn()
        ' Adding a free port number to the temp path gives the pty link names a suffix unlikely to
        ' clash with other runs.
        Dim link As String = Path.Combine(Path.GetTempPath(), "jallatia" & Tests.StandIn.FreePort())
        Dim socat = Process.Start("socat", String.Format("pty,raw,echo=0,link={0}a pty,raw,echo=0,link={0}b", link))
        Try
            Run(Sub()
                Pump(Function() File.Exists(link & "b"), 5)
                standInProc = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" HBAU200 -serial {1}b",
                    Path.Combine(Tests.StandIn.Root, "stubs/ControllerStandIn/bin/Debug/net48/ControllerStandIn.exe"), link)) With
                    {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
                Assert.Equal("ready", standInProc.StandardOutput.ReadLine())
                f.PortToolStripComboBox.Text = link & "a"
                f.TSM_HBAU200.PerformClick()
                Pump(Function() Not NorleNix.Common.notMatchVerFlag, 20)
                f.ReadToolStripMenuItem.PerformClick()
                Pump(Function() Shown.Contains("读取配置完成"), 30)
                Assert.Contains("读取配置完成", Shown)
                End Sub)
        Finally
            ' The serial port is closed in Finally so that a later test can open the shared port
            ' even if this one fails.
            NorleNix.Common.COM.Close()
            f.PortToolStripComboBox.Text = "TCP/IP"
            ' Killing socat removes the pty pair.
            socat.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub WriteConfiguration_AsksForThePasswordAndWritesTheEditLeftOnTheOpenScreen()
        Run(Sub()
            UsePort("HBAU200")
            f.TSM_HBAU200.PerformClick()
            Pump(Function() Not NorleNix.Common.notMatchVerFlag, 20)
            f.ReadToolStripMenuItem.PerformClick()
            Pump(Function() Shown.Contains("读取配置完成"), 30)
            ' After the read, an edit is left on the open HBAU200 screen by setting this control's
            ' value to 5. The write is expected to send that value.
            CType(NorleNix.Common.fr, HBAU200.Frm_Module).EditConfig_2.CValue = 5
            NorleNix.Common.OperatePower = 0
            ' The answering timer types this into the password dialog that the write raises.
            Password = "318"
            f.WriteToolStripMenuItem.PerformClick()
            Pump(Function() Shown.Contains("模块配置写入完成"), 60)
            standInProc.StandardInput.WriteLine("get holding 2003")
            Assert.Equal("5", standInProc.StandardOutput.ReadLine())
            End Sub)
    End Sub

    <Fact>
    Public Sub Language_EnglishThenSimplifiedChinese_SwitchesTheMainWindowsMenus()
        ' The thread's cultures are saved here and put back after Run, so a language switch cannot
        ' leak into later tests.
        Dim c = Threading.Thread.CurrentThread.CurrentCulture, ui = Threading.Thread.CurrentThread.CurrentUICulture
        Run(Sub()
            f.英文EnglishToolStripMenuItem.PerformClick()
            Assert.Equal("&File", f.FileMenu.Text)
            f.简体中文CHSToolStripMenuItem.PerformClick()
            Assert.Equal("文件(&F)", f.FileMenu.Text)
            End Sub)
        Threading.Thread.CurrentThread.CurrentCulture = c : Threading.Thread.CurrentThread.CurrentUICulture = ui
    End Sub

    <Fact>
    Public Sub APictureTransferThatFailsOnThePortReleasesTheCommunicationHold()
        ' TCP and USB are switched off and the serial port is closed, so the transfer has to fail
        ' on the port. The test then checks that the failure path released Com_Hold.
        NorleNix.Common.TCP_IP = False : NorleNix.Common.USB_Com = False
        If NorleNix.Common.COM.IsOpen Then NorleNix.Common.COM.Close()
        Assert.False(JALLATIA.Common.ReadWritePic(1, 9, &H803F000, 0))
        Assert.False(NorleNix.Common.Com_Hold)
    End Sub
End Class
