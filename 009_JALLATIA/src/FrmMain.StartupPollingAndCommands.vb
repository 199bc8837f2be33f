Imports NorleNix
Imports NorleNix.Common
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' 主窗体的启动、通讯选择、轮询、读写配置、打开/保存和语言切换。
''' </summary>
Partial Public Class FrmMain

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The shared fields of Common are pointed at this form's controls before anything else
        ' runs, because controller code such as LANNENIX.TreeViewEvents writes TopLable.Text and
        ' parents its pages to Frm_MDI through them.
        Frm_MDI = Me : Tree = TreeView1 : ProgressBar = ToolStripProgressBar1 : ButtonCancel = BtnCancel
        TopLable = Label1 : LableModeName = Label2 : MainMenu = MenuStrip : MainTool = ToolStrip
        inPw = New Dialogs.InPW
        SysInit()
        ' The toolbar takes the address, IP, port and CAN device from shared fields after SysInit
        ' has run.
        ModAddrToolStripComboBox.Text = ModAddr
        IpAddr1.Addr1 = ip1 : IpAddr1.Addr2 = ip2 : IpAddr1.Addr3 = ip3 : IpAddr1.Addr4 = ip4
        txt_Port.Text = port
        ToolStripComboBox8.SelectedIndex = _CAN_Device
        ' Serial port names found on this machine come first, then the three fixed entries that
        ' ComCheck compares ComPort against; setting Text to ComPort picks the remembered choice.
        PortToolStripComboBox.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        PortToolStripComboBox.Items.AddRange(New String() {"USB", "TCP/IP", "CAN"})
        PortToolStripComboBox.Text = ComPort
        ' The timer starts only after every control above is filled, so the first tick sees a
        ' complete toolbar.
        TimerMain.Enabled = True
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before the CAN link is closed, so no polling cycle starts during
        ' shutdown.
        TimerMain.Enabled = False
        CloseCAN()
        With My.Settings
            .ModName = ContrConfigName : .ModAddr = ModAddr : .Language = Language : .ComPort = ComPort
            .User1 = OperatePW(0, 0) : .User2 = OperatePW(0, 1) : .Admin = OperatePW(1, 0)
            .BaudRate = _BaudRate : .Parity = _Parity : .StopBits = _StopBits
            .ip1 = IpAddr1.Addr1 : .ip2 = IpAddr1.Addr2 : .ip3 = IpAddr1.Addr3 : .ip4 = IpAddr1.Addr4
            ' Val turns a non-numeric port text into 0 rather than throwing.
            .port = Val(txt_Port.Text)
            .CAN_DeviceType = _CAN_DeviceType : .CAN_DeviceInd = _CAN_DeviceInd : .CAN_CANInd = _CAN_CANInd
            .Log = debugFlag
        End With
    End Sub

    ''' <summary>
    ''' 按端口选择置 TCP_IP / USB_Com / CAN 标志并打开连接（OpenCom 按 ComPort 的字符串打开）。
    ''' </summary>
    Private Sub ComCheck()
        ComPort = PortToolStripComboBox.Text
        ' The three flags exclude each other; a serial port name leaves all three False.
        TCP_IP = (ComPort = "TCP/IP")
        USB_Com = (ComPort = "USB")
        NorleNix.Common.CAN = (ComPort = "CAN")
        ' Setting this flag makes the next tick read the module info again before it runs the
        ' controller cycle.
        notMatchVerFlag = True
        OpenCom()
    End Sub

    Private Sub PortToolStripComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PortToolStripComboBox.SelectedIndexChanged
        ComCheck()
    End Sub

    Private Sub TimerMain_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerMain.Tick
        ' A tick does nothing until a controller exists and while Com_Hold is set.
        If CurrentContr Is Nothing Or Com_Hold Then Exit Sub
        ' The timer is off during the cycle so a slow Main_Cycle cannot be entered again by the
        ' next tick; it is switched back on at the end.
        TimerMain.Enabled = False
        ' 连接后先读模块信息（50000 起 40 个字，含版本检查），读到为止
        If notMatchVerFlag Then ReadMoudleInfo()
        CurrentContr.Main_Cycle()
        ' Either error flag shows the failure text; only both clear shows the normal text.
        ModConnToolStripStatusLabel.Text = Info(IIf(Com_Err Or ComData_Err, Parameter.info_Text.通讯失败, Parameter.info_Text.通讯正常))
        Warn1.Text = Info(Parameter.info_Text.公共故障报警) : Warn1.Visible = 公共故障报警
        Warn2.Text = Info(Parameter.info_Text.公共警告报警) : Warn2.Visible = 公共警告报警
        TimerMain.Enabled = True
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' For a LANNENIX controller this closes the open page and opens the one for the selected
        ' node.
        If CurrentContr IsNot Nothing Then CurrentContr.TreeViewEvents(e)
    End Sub

    Private Sub ReadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadToolStripMenuItem.Click
        If CurrentContr Is Nothing Then Exit Sub
        ' Nothing is read here; only the RConfig command flag is raised.
        ComCmd.RConfig = True
    End Sub

    Private Sub WriteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WriteToolStripMenuItem.Click
        If CurrentContr Is Nothing Then Exit Sub
        ' 先把打开页面上的值存入配置：对话框使页面失效时，它的 ReadValue 会把编辑改回读到的值（保存同此）
        ReadValueFlag = False
        If fr IsNot Nothing Then fr.Enabled = False : fr.Enabled = True
        ' The write command is queued only when the password dialog returns True.
        If showPassWordInput() Then ComCmd.WConfig = True
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        ' 第 1 步清除所有未完成的命令、进度条和取消按钮
        WorkNum = 0
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click
        If CurrentContr Is Nothing Then Exit Sub
        Dim dlg As New OpenFileDialog With {.Filter = "*.hgm|*.hgm"}
        If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim name As String = LoadConfigsName(dlg.FileName)
        ' A Nothing name ends the open without a message.
        If name Is Nothing Then Exit Sub
        ' A file whose controller name differs from ContrConfigName is refused before LoadFile is
        ' called, so the blocks stay unchanged.
        If name <> ContrConfigName Then
            MsgBox(Info(Parameter.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
        ElseIf Not CurrentContr.LoadFile(dlg.FileName) Then
            MsgBox(Info(Parameter.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripMenuItem.Click
        If CurrentContr Is Nothing Then Exit Sub
        ' The open page's edits are pushed into the configuration first, as in the Write handler.
        ReadValueFlag = False
        If fr IsNot Nothing Then fr.Enabled = False : fr.Enabled = True
        Dim dlg As New SaveFileDialog With {.Filter = "*.hgm|*.hgm"}
        ' SaveFile's Boolean result is not checked; a LANNENIX controller returns False and writes
        ' nothing when the name does not end in ".hgm".
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then CurrentContr.SaveFile(dlg.FileName)
    End Sub

    Private Sub Language_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 简体中文CHSToolStripMenuItem.Click, 英文EnglishToolStripMenuItem.Click, 繁体中文ToolStripMenuItem.Click
        Dim culture As String = "zh-CN"
        ' Simplified Chinese is the default unless the sender is one of the other two menu items.
        Language = _Language.简体中文
        If sender Is 英文EnglishToolStripMenuItem Then Language = _Language.英文 : culture = "en"
        If sender Is 繁体中文ToolStripMenuItem Then Language = _Language.繁体中文 : culture = "zh-TW"
        InitValue(1) = Language
        ' Rebuilding the tree changes only node Text; LANNENIX keys its pages on the unchanged
        ' Chinese Name.
        If CurrentContr IsNot Nothing Then CurrentContr.LoadTree(TreeView1)
        CurrentMonitorContr.changeLanguage(culture, Me)
    End Sub

    Private Sub HBCU100ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HBCU100ToolStripMenuItem.Click
        ' Everything below runs only after the user confirms with OK.
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HBCU100"
            ' The new controller is assigned before ComCheck, so the next tick, which needs
            ' CurrentContr, can poll it.
            CurrentContr = New HBCU100.HBCU100(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            ' The title reads ContrConfigName after the new controller has been built.
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HBCU100"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            ' WorkNum = 0 drops any commands still pending for the previous controller.
            WorkNum = 0
        End If
    End Sub

    ''' <summary>
    ''' The same steps as the HBCU100 handler with another controller type; a change to one sequence
    ''' belongs in both.
    ''' </summary>
    Private Sub HAT880ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HAT880ToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HAT880"
            CurrentContr = New BMS_Module2.HAT880(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HAT880"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If
    End Sub
End Class
