<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HBUC200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HBCU100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_HBAU200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_HBCU300 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LANNENIXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HBMU300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HBMU30032ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HPBU10048ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAT880ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CAN连接ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox8 = New System.Windows.Forms.ToolStripComboBox()
        Me.系统工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文CHSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.PortToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.PortToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.ModAddrToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ModAddrToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.IpAddr1 = New Global.UserControl.IpAddr()
        Me.txt_Port = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ModConnToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Warn1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Warn2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TimerMain = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ConnectMenu, Me.系统工具TToolStripMenuItem})
        Me.MenuStrip.Name = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.打印PToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "文件(&F)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HBUC200ToolStripMenuItem, Me.HBCU100ToolStripMenuItem, Me.TSM_HBAU200, Me.TSM_HBCU300, Me.LANNENIXToolStripMenuItem, Me.HBMU300ToolStripMenuItem, Me.HBMU30032ToolStripMenuItem, Me.HPBU10048ToolStripMenuItem, Me.HAT880ToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Text = "新建(&N)"
        '
        'ConnectMenu
        '
        Me.ConnectMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadToolStripMenuItem, Me.WriteToolStripMenuItem, Me.CAN连接ToolStripMenuItem, Me.ToolStripComboBox8})
        Me.ConnectMenu.Name = "ConnectMenu"
        Me.ConnectMenu.Text = "通讯(&C)"
        '
        '系统工具TToolStripMenuItem
        '
        Me.系统工具TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文CHSToolStripMenuItem, Me.英文EnglishToolStripMenuItem, Me.繁体中文ToolStripMenuItem})
        Me.系统工具TToolStripMenuItem.Name = "系统工具TToolStripMenuItem"
        Me.系统工具TToolStripMenuItem.Text = "语言(&L)"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "打开(&O)"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "保存(&S)"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        '
        'HBUC200ToolStripMenuItem
        '
        Me.HBUC200ToolStripMenuItem.Name = "HBUC200ToolStripMenuItem"
        Me.HBUC200ToolStripMenuItem.Text = "HBCU200"
        '
        'HBCU100ToolStripMenuItem
        '
        Me.HBCU100ToolStripMenuItem.Name = "HBCU100ToolStripMenuItem"
        Me.HBCU100ToolStripMenuItem.Text = "HBCU100"
        '
        'TSM_HBAU200
        '
        Me.TSM_HBAU200.Name = "TSM_HBAU200"
        Me.TSM_HBAU200.Text = "HBAU200"
        '
        'TSM_HBCU300
        '
        Me.TSM_HBCU300.Name = "TSM_HBCU300"
        Me.TSM_HBCU300.Text = "HBCU300"
        '
        'LANNENIXToolStripMenuItem
        '
        Me.LANNENIXToolStripMenuItem.Name = "LANNENIXToolStripMenuItem"
        Me.LANNENIXToolStripMenuItem.Text = "LANNENIX"
        '
        'HBMU300ToolStripMenuItem
        '
        Me.HBMU300ToolStripMenuItem.Name = "HBMU300ToolStripMenuItem"
        Me.HBMU300ToolStripMenuItem.Text = "HBMU300-64"
        '
        'HBMU30032ToolStripMenuItem
        '
        Me.HBMU30032ToolStripMenuItem.Name = "HBMU30032ToolStripMenuItem"
        Me.HBMU30032ToolStripMenuItem.Text = "HBMU300-32"
        '
        'HPBU10048ToolStripMenuItem
        '
        Me.HPBU10048ToolStripMenuItem.Name = "HPBU10048ToolStripMenuItem"
        Me.HPBU10048ToolStripMenuItem.Text = "HPBMU100-48"
        '
        'HAT880ToolStripMenuItem
        '
        Me.HAT880ToolStripMenuItem.Name = "HAT880ToolStripMenuItem"
        Me.HAT880ToolStripMenuItem.Text = "HAT880"
        '
        'ReadToolStripMenuItem
        '
        Me.ReadToolStripMenuItem.Name = "ReadToolStripMenuItem"
        Me.ReadToolStripMenuItem.Text = "读取配置(&R)"
        '
        'WriteToolStripMenuItem
        '
        Me.WriteToolStripMenuItem.Name = "WriteToolStripMenuItem"
        Me.WriteToolStripMenuItem.Text = "写入配置(&W)"
        '
        'CAN连接ToolStripMenuItem
        '
        Me.CAN连接ToolStripMenuItem.Name = "CAN连接ToolStripMenuItem"
        Me.CAN连接ToolStripMenuItem.Text = "CAN连接"
        '
        '简体中文CHSToolStripMenuItem
        '
        Me.简体中文CHSToolStripMenuItem.Name = "简体中文CHSToolStripMenuItem"
        Me.简体中文CHSToolStripMenuItem.Text = "简体中文"
        '
        '英文EnglishToolStripMenuItem
        '
        Me.英文EnglishToolStripMenuItem.Name = "英文EnglishToolStripMenuItem"
        Me.英文EnglishToolStripMenuItem.Text = "English"
        '
        '繁体中文ToolStripMenuItem
        '
        Me.繁体中文ToolStripMenuItem.Name = "繁体中文ToolStripMenuItem"
        Me.繁体中文ToolStripMenuItem.Text = "繁體中文"
        '
        'ToolStripComboBox8
        '
        Me.ToolStripComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox8.Items.AddRange(New Object() {"Chuangxin", "ZLG"})
        Me.ToolStripComboBox8.Name = "ToolStripComboBox8"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortToolStripLabel, Me.PortToolStripComboBox, Me.ModAddrToolStripLabel, Me.ModAddrToolStripComboBox, New System.Windows.Forms.ToolStripControlHost(Me.IpAddr1), Me.txt_Port, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Name = "ToolStrip"
        '
        'PortToolStripLabel
        '
        Me.PortToolStripLabel.Name = "PortToolStripLabel"
        Me.PortToolStripLabel.Text = "端口"
        '
        'ModAddrToolStripLabel
        '
        Me.ModAddrToolStripLabel.Name = "ModAddrToolStripLabel"
        Me.ModAddrToolStripLabel.Text = "地址"
        '
        'PortToolStripComboBox
        '
        Me.PortToolStripComboBox.Name = "PortToolStripComboBox"
        Me.PortToolStripComboBox.Size = New System.Drawing.Size(90, 25)
        '
        'ModAddrToolStripComboBox
        '
        Me.ModAddrToolStripComboBox.Name = "ModAddrToolStripComboBox"
        Me.ModAddrToolStripComboBox.Size = New System.Drawing.Size(50, 25)
        '
        'IpAddr1
        '
        Me.IpAddr1.Name = "IpAddr1"
        '
        'txt_Port
        '
        Me.txt_Port.Name = "txt_Port"
        Me.txt_Port.Size = New System.Drawing.Size(50, 25)
        Me.txt_Port.TextBox.MinimumSize = New System.Drawing.Size(50, 0)
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(50, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModConnToolStripStatusLabel, Me.Warn1, Me.Warn2, Me.ToolStripProgressBar1})
        Me.StatusStrip.Name = "StatusStrip"
        '
        'ModConnToolStripStatusLabel
        '
        Me.ModConnToolStripStatusLabel.Name = "ModConnToolStripStatusLabel"
        '
        'Warn1
        '
        Me.Warn1.Name = "Warn1"
        '
        'Warn2
        '
        Me.Warn2.Name = "Warn2"
        Me.Warn1.ForeColor = System.Drawing.Color.Red
        Me.Warn1.Visible = False
        Me.Warn2.ForeColor = System.Drawing.Color.DarkOrange
        Me.Warn2.Visible = False
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 500)
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 24)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter1
        '
        Me.Splitter1.Name = "Splitter1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(800, 28)
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnCancel
        '
        Me.BtnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Text = "取消"
        Me.BtnCancel.Visible = False
        '
        'TimerMain
        '
        Me.TimerMain.Interval = 200
        '
        'FrmMain
        '
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.Text = "JALLATIA"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HBUC200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HBCU100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_HBAU200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_HBCU300 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LANNENIXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HBMU300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HBMU30032ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HPBU10048ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAT880ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CAN连接ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 简体中文CHSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英文EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 繁体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents PortToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PortToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ModAddrToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IpAddr1 As Global.UserControl.IpAddr
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ModConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Warn1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Warn2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TimerMain As System.Windows.Forms.Timer
End Class
