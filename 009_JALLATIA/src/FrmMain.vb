' Lets the user pick which controller model the main form works with, and sets the CAN adapter and
' TCP port options. Each model menu handler runs the same steps. It asks for confirmation, closes
' any open CAN device and the form held in fr, and stores the model string in InitValue(0). It
' then creates that model's controller as CurrentContr and lets it fill TreeView1. Finally it
' refreshes the title and label, runs ComCheck, and resets ModAddr, ComCmd.ReadUcode and WorkNum.
' CAN connect copies a driver DLL picked by the adapter combo before opening the device, and the
' port box keeps the TCP port in range and reconnects while TCP mode is on.
Imports NorleNix
Imports System.IO
Imports NorleNix.Common
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so that Handles clauses in this class, such as those for
    ''' txt_Port and ToolStripComboBox8, can attach to them.
    ''' </summary>
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ModAddrToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents txt_Port As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripComboBox8 As System.Windows.Forms.ToolStripComboBox

    Private Sub HBUC200ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBUC200ToolStripMenuItem.Click
        ' Only OK goes on; Cancel leaves the current controller, tree and connection untouched.
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ' The open CAN device is closed first so it is not left running for a controller that
            ' is being replaced.
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            ' InitValue(0) keeps the chosen model string and is also what the new controller is
            ' built with.
            InitValue(0) = "HBCU200"
            CurrentContr = New HBCU200.HBCU200(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            ' ContrConfigName is read only after the controller is created, so the title shows its
            ' value at that point.
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HBCU200"
            ' Val turns the combo text into a number, so text that does not start with digits
            ' gives 0.
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ' These resets stop a new controller from inheriting read and work state from the
            ' previous one.
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as the other model handlers, but the title adds "-64" and the
    ''' label reads "HBMU300-64".
    ''' </summary>
    Private Sub HBMU300ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBMU300ToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HBMU300"
            CurrentContr = New HBMU300.HBMU300(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "-64  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HBMU300-64"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If
    End Sub

    Private Sub TSM_HBAU200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSM_HBAU200.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HBAU200"
            CurrentContr = New HBAU200.HBAU200(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HBAU200"
            ' Unlike the other models, this one fixes the module address at 1 and ignores the
            ' address combo.
            ModAddr = 1
            ComCmd.ReadUcode = False
            WorkNum = 0


        End If

    End Sub

    Private Sub CAN连接ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAN连接ToolStripMenuItem.Click
        ' Index 0 picks the first vendor subfolder's ControlCAN.dll and index 1 the second; any
        ' other index copies nothing, so the DLL already in the startup folder is used.
        Dim chx = ToolStripComboBox8.SelectedIndex
        If chx = 0 And ToolStripComboBox8.Enabled = True Then
            ' If the source DLL is missing, CopyAndReplaceFile throws here and OpenClose_CAN is
            ' never reached.
            CopyAndReplaceFile(Application.StartupPath + "\Chuangxin\ControlCAN.dll", Application.StartupPath + "\ControlCAN.dll")

        ElseIf chx = 1 And ToolStripComboBox8.Enabled = True Then
            CopyAndReplaceFile(Application.StartupPath + "\ZLG\ControlCAN.dll", Application.StartupPath + "\ControlCAN.dll")
        End If
        Call HBMU300.CAN_BOOT_HBMU300.OpenClose_CAN()
        ' The combo is locked after the first connect, so later clicks skip the copy and keep the
        ' DLL already chosen.
        ToolStripComboBox8.Enabled = False
    End Sub


    Private Sub txt_Port_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Port.KeyPress
        ' Only digits and control keys such as Backspace are accepted; pasted text can still get
        ' past this, and TextChanged deals with it.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The port is kept within 1 to 65535. For example, "0" becomes "1" and "70000" becomes
    ''' "65535". "99999999999" overflows Integer, so TryParse fails and the text becomes "502".
    ''' Setting Text raises this event again, but the new value is in range, so it is not changed a
    ''' second time.
    ''' </summary>
    Private Sub txt_Port_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Port.TextChanged
        Dim portValue As Integer
        If Integer.TryParse(txt_Port.Text, portValue) Then
            If portValue < 1 Then
                txt_Port.Text = "1"
            ElseIf portValue > 65535 Then
                txt_Port.Text = "65535"
            End If
        Else
            txt_Port.Text = "502"
        End If
        ' The port is applied only in TCP mode. An existing client is dropped and reopened through
        ' OpenCom with the new port; if there is no client yet, the port is only stored for later.
        If TCP_IP = True Then
            port = Val(txt_Port.Text)
            If TCPClient IsNot Nothing Then
                TCPClient.DisConnect()
                TCPClient = Nothing
                OpenCom()
            End If

        End If
    End Sub
    Private Sub CloseCAN()
        ' The device is closed only when it was started or connected. Both flags are then cleared,
        ' so repeated calls, such as one from every model switch, do nothing.
        If _CAN_StartStatus Or _CAN_ConnectStatus Then
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            _CAN_StartStatus = False
            _CAN_ConnectStatus = False
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as the HBCU200 handler, but for the HBCU300 model.
    ''' </summary>
    Private Sub TSM_HBCU300_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSM_HBCU300.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HBCU300"
            CurrentContr = New HBCU300.HBCU300(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HBCU300"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If

    End Sub

    ''' <summary>
    ''' This follows the same steps as the other model handlers, but for the LANNENIX model.
    ''' </summary>
    Private Sub LANNENIXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LANNENIXToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "LANNENIX"
            CurrentContr = New LANNENIX.LANNENIX(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "LANNENIX"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If
    End Sub



    ''' <summary>
    ''' This uses the same title format as HBCU200, with "HBMU300-32" as both the model string and
    ''' the label.
    ''' </summary>
    Private Sub HBMU30032ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HBMU30032ToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HBMU300-32"
            CurrentContr = New HBMU300_32.HBMU300_32(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HBMU300-32"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If
    End Sub
    ''' <summary>
    ''' The destination is deleted first because File.Copy without an overwrite flag throws when the
    ''' destination already exists.
    ''' </summary>
    Sub CopyAndReplaceFile(ByVal sourceFilePath As String, ByVal destinationFilePath As String)
        ' 检查源文件是否存在
        If File.Exists(sourceFilePath) Then
            ' 如果目标文件已存在，删除目标文件
            If File.Exists(destinationFilePath) Then
                File.Delete(destinationFilePath)
            End If

            ' 复制源文件到目标文件
            File.Copy(sourceFilePath, destinationFilePath)
        Else
            ' A missing source raises FileNotFoundException carrying the path, and the caller here
            ' does not catch it.
            Throw New FileNotFoundException("Source file not found.", sourceFilePath)
        End If
    End Sub
    Private Sub ToolStripComboBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox8.Click
        ' The index is recorded when the combo is clicked. CAN connect reads SelectedIndex
        ' directly instead of this field.
        _CAN_Device = ToolStripComboBox8.SelectedIndex
    End Sub

    Private Sub HPBU10048ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPBU10048ToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            CloseCAN()
            打印PToolStripMenuItem.Visible = False
            If fr IsNot Nothing Then fr.Close()
            InitValue(0) = "HPBMU100-48"
            ' The menu item creates a QUAMERA controller with the model string "HPBMU100-48"; the
            ' remaining steps match the other model handlers.
            CurrentContr = New QUAMERA.QUAMERA(InitValue(0), True)
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "JALLATIA-" + ContrConfigName + "  V" + Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False : ToolStripLabel4.Visible = False : ToolStripTextBox4.Text = ""
            Label2.Text = "HPBMU100-48"
            ModAddr = Val(ModAddrToolStripComboBox.Text)
            ComCmd.ReadUcode = False
            WorkNum = 0
        End If
    End Sub
End Class
