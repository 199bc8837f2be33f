#Region "Imports"

Imports System.IO
Imports System.Media
Imports Microsoft.VisualBasic.FileIO.FileSystem


#End Region

Public Class Common

#Region "公用静态变量"

    Public Shared SoftPassword As UInt16 = 318

    Public Shared TCPClient As ModbusTCP

    Public Shared Language As _Language = _Language.简体中文

    Public Shared Frm_MDI As Form '主窗体

    Public Shared TopLable As Label

    Public Shared WithEvents fr As New Form

    Public Shared Tree As TreeView '目录菜单

    Public Shared ProgressBar As ToolStripProgressBar


    Public Shared MainMenu As MenuStrip
    Public Shared MainTool As ToolStrip

    Public Shared ButtonCancel As Button

    Public Shared LableModeName As Label


    Public Shared closeWithNoAlert As Boolean = False

    Public Shared inPw As InPW

    ''''''''''''''''''''''''''''''''上位机ip地址''''''''''''''''''''''''''''
    Public Shared ip1 As Integer
    Public Shared ip2 As Integer
    Public Shared ip3 As Integer
    Public Shared ip4 As Integer
    Public Shared port As Integer

    Public Shared ComPort As String '获取串口名称
    Public Shared OperatePW(1, 1) As String
    Public Shared OperatePower As Byte '操作权限  0为生产厂家  1为高级用户  2为普通用户  3与上面相反

    Public Shared _BaudRate As Integer = 9600
    Public Shared _Parity As Integer = 0
    Public Shared _StopBits As Integer = 0
    Public Shared WriteModaddr As Integer

    Public Shared _CAN_DeviceType As Integer = 4
    Public Shared _CAN_DeviceInd As Integer = 0
    Public Shared _CAN_CANInd As Integer = 0
    Public Shared _CAN_ConnectStatus As Boolean = False
    Public Shared _CAN_StartStatus As Boolean = False
    Public Shared _CAN_Baud As Integer = 500000
    Public Shared _CAN_Device As Integer = 0

    Public Shared TestConnect As Boolean = False
    Public Shared CancelFlag As Boolean = False
    Public Shared ModAddr As Byte

    Public Shared CommOk As Boolean = False

    Public Const picWidth = 132
    Public Const picHeight = 64
    ''' <summary>
    ''' The first bound 7 gives 8 rows of picWidth bytes; 8 rows × 8 bits equals picHeight 64, but
    ''' the bound is a literal and does not follow picHeight.
    ''' </summary>
    Public Shared PicData(7, picWidth - 1) As Byte

    Public Shared warnFrm As Form

    Public Shared warnFrmShow As Boolean = False

    Public Shared userPagePic As Bitmap

    Public Shared JZCSFlag As Boolean = False

    Public Shared FirstConnect As Boolean

    Public Shared notMatchVerFlag As Boolean = True

    ''' <summary>
    ''' Running CRC state shared by Calc_CRC and ShiftR.
    ''' </summary>
    Public Shared CRCL As Byte, CRCH As Byte

    Public Shared USB_Com As Boolean, TCP_IP As Boolean, CAN As Boolean

    Public Shared YzCode As Byte
    Public Shared WorkNum As Byte = 1
    Public Shared TCPYzCode As Byte


    Public Shared ReadValueFlag As Boolean

    Public Shared RemoteContorlFlag As Int16 = 1
    Public Shared RemoteContorlValue As Int16 = 1

    Public Shared ModuleData(18) As UInt16

    Public Shared 公共故障报警 As Boolean
    Public Shared 公共警告报警 As Boolean
    Public Shared AlarmType As Integer

    Public Structure Cmd
        Public RConfig As Boolean '读配置文件
        Public WConfig As Boolean '写配置文件
        Public RemoteControl As UInt32 '远程控制
        Public RData As Byte
        Public RLCDDisPlay As Boolean '屏幕显示
        Public ClrEventLog As Boolean '清除事件记录
        Public ReadEventLog As Boolean '读事件记录

        Public ReadJZData As Boolean
        Public WriteJZData As UInt32
        Public RMonitorConfig As Boolean
        Public RdetailData As Boolean
        Public times As UInt16

        Public ReadModuleInfo As Boolean
        Public WriteClearFlash As Boolean
        Public WriteChars As Boolean
        Public WriteLangString As Boolean
        Public ReadUcode As Boolean
        Public WritePicture As Boolean
        Public ReadMoreEventLog_Big As Boolean
        Public ReadMoreEventLog_Small As Boolean
        Public ClrMoreEventLog As Boolean

        Public OnCommunicationSet As Boolean
    End Structure

    Public Shared ComCmd As Cmd
    Public Shared ComStyle As Byte
    Public Shared ComType As _ComType

    Public Enum _Language
        简体中文 = 0
        英文 = 1
        繁体中文 = 2
    End Enum

    Public Structure ContrType
        Const HBAU200 As String = "HBAU200"
        Const HBCU100 As String = "HBCU100"
        Const HBCU200 As String = "HBCU200"
        Const HBMU100 As String = "HBMU100"
        Const HBMU300 As String = "HBMU300"
        Const HBMU300_32 As String = "HBMU300-32"
        Const QUAMERA As String = "HPBMU100-48"
        Const HBCU300 As String = "HBCU300"
        Const LANNENIX As String = "LANNENIX"
        Public InitType As String '枚举设备种类 主程序中统一设置字符串，子窗体在这基础上叠加
    End Structure


    ''' <summary>
    ''' Both members are 0, so converting a value back to a name cannot tell them apart.
    ''' </summary>
    Public Enum Enum_ContrName
        HBMU100 = 0
        HBCU100 = 0
    End Enum

    Public Enum _ComType
        COM = 1
        USB = 2
        TCP_IP = 3
        Cloud = 4
    End Enum

    Public Shared Com_Hold As Boolean
    Public Shared Com_Err As Boolean = True
    Public Shared Com_Refresh As Boolean = False
    Public Shared ComData_Err As Boolean = True
    Public Shared Tmr_Rxd_Flag As Boolean

    Public Shared COM As IO.Ports.SerialPort
#End Region

    '定义软件信息常量
    Public Shared ReadContrName As Boolean = False
    Public Shared ContrConfigName As String
    Public Shared ContrMonitorName As String
    Public Shared CurName As String

    Public Shared ContrMonitorSofVersion As String '本版本控制器主软件版本号
    Public Shared ContrMonitorSubType As UInt16 '本版本控制器子类型定义
    Public Shared ContrCompatibleUpperSoftVer() As Byte = New Byte(3) {} '此版本软件最大能兼容上位机软件版本
    Public Shared ContrCustumFlag As UInt16 '客户特殊版本
    Public Shared CommContrSoftVersion As UInt32 '版本更细化，如韩国版

    Public Shared ContrMonitorSofVersionDate As String '本版本软件生成时间
    Public Shared ContrMonitorHardVersion As String  '本版本硬件版本号
    Public Shared ContrMonitorHardVersionDate As String '本版本硬件版本号对应的软件首版生成时间


    Public Shared compatibleVersion As UInt16


    Public Shared SuperPassword As Integer = 318

    Public Shared debugFlag As Boolean = True '调试标志位，用于控制是否产生log文件
    Public Shared debugLogFile As Boolean = True
    Public Shared debugException As Boolean = True

    Public Delegate Sub De_ChangeTreeview()

    Public Delegate Sub De_MsgboxShow(ByVal str As String)


#Region "多语言"

    ''' <summary>
    ''' Each value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text  '语言相关
        提示 = 0
        配置版本过高_升级上位机至 = 1
    End Enum

    Public Shared info_Text_C() As String =
          New String() {
           "提示",
         "配置版本过高，升级上位机至"}
    Public Shared info_Text_TW() As String =
          New String() {
           "提示",
         "配置版本过高，升级上位机至"}

    Public Shared info_Text_E() As String =
          New String() {
           "Info",
         "Config File Ver is too high，upgrade Upper Software to"}

#End Region


#Region "ContrMonitorSofVersion  BCD编码，0011表示0.11；0101表示1.01；1102表示11.02"

#End Region

#Region "多语言"
    Public Shared Function getContrType(ByVal val As UInt16) As String
        Return ""
    End Function

    Public Overridable Sub LoadTree(ByRef TV As TreeView)

    End Sub

    Public Overridable Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub

    Public Overridable Sub Main_Cycle()

    End Sub

    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean

    End Function

    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean

    End Function
    Public Overridable Function ConvertConfigFile(ByVal Filename As String, tempStr As String) As Boolean

    End Function

    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)

        Try
            ' The main form is translated first, then every MDI child open at this moment;
            ' children opened later are not handled here.
            LanguageHelper.SetLanguage(languageName, frm)

            'LanguageHelper.SetLanguage 已调用，幼儿当前主窗体，流程为子窗体首次显示时，
            For Each itm In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, itm)
            Next

        Catch ex As Exception
            Throw ex
        End Try


    End Sub
#End Region

    ''' <summary>
    ''' Adds one byte to the running CRC-16 held in CRCL/CRCH, the reflected 0xA001 form used by
    ''' Modbus RTU. The state lives in shared fields, so the caller sets them to the start value
    ''' before each message and feeds bytes in order; two messages computed at once would mix.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer
        CRCL = CRCL Xor Va
        For i = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                ' After the shift, XOR with &HA0 on the high byte and &H01 on the low byte applies
                ' 0xA001 to the 16-bit pair.
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit. VL must shift before VH, because VH's low
    ''' bit moves into bit 7 of VL; for example VH=&amp;H01, VL=&amp;H00 becomes VH=&amp;H00,
    ''' VL=&amp;H80.
    ''' </summary>
    Public Shared Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

    '通过循环判断，延时Num毫秒，不耽误主界面相应更新动作
    Public Shared Sub DelayTime(ByVal num As Long)
        ' One millisecond is 10000 ticks, so num = 50 waits until 500000 ticks have passed.
        ' DoEvents lets clicks and timers run inside the wait, and num of zero or less still makes
        ' one pass.
        Dim ticks As DateTime = DateTime.Now
        Do
            Application.DoEvents()
        Loop While (DateTime.Now.Ticks - ticks.Ticks) < num * 10000
    End Sub


    '打开HAT800
    Public Shared Sub OpenHAT800Series()
        Try
            Dim filePath As String = Application.StartupPath + "\HAT800.exe"
            '文件是否存在，不存在则不允许打开此界面
            If FileExists(filePath) Then
                System.Diagnostics.Process.Start(filePath)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Log.txt in the all-users application data folder is only appended to when it already exists;
    ''' this method creates it only while rotating. A file over 0.5 * 1024 * 1024 = 524288 bytes is
    ''' copied to a name ending in the yyyyMMddHHmmss time plus ".txt", then emptied before the new
    ''' line is added.
    ''' </summary>
    Public Shared Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Dim path As String = ""

        Dim pathException As String = ""

        ' path stays empty when neither flag is set; the ordinary branch exits before using it in
        ' that case.
        If exceptionFlag Or debugLogFile Then
            path = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "\Log.txt"
        End If

        If exceptionFlag = True And debugException Then
            Try
                If FileLen(pathException) > 0.5 * 1024 * 1024 Then
                    FileCopy(pathException, pathException + Format(Now(), "yyyyMMddHHmmss").ToString + ".txt")
                    File.Create(pathException).Dispose()
                End If
                File.AppendAllText(pathException, msg + vbCrLf)
                If File.Exists(path) Then
                    If FileLen(path) > 0.5 * 1024 * 1024 Then
                        FileCopy(path, path + Format(Now(), "yyyyMMddHHmmss").ToString + ".txt")
                        File.Create(path).Dispose()
                    End If
                    File.AppendAllText(path, msg + vbCrLf)
                End If

            Catch ex As Exception

            End Try
        Else
            ' Ordinary messages are written only when both debugFlag and debugLogFile are True.
            If debugFlag = False Then Exit Sub
            If debugLogFile = False Then Exit Sub

            Try
                If File.Exists(path) Then
                    If FileLen(path) > 0.5 * 1024 * 1024 Then
                        FileCopy(path, path + Format(Now(), "yyyyMMddHHmmss").ToString + ".txt")
                        File.Create(path).Dispose()
                    End If
                    File.AppendAllText(path, msg + vbCrLf)
                End If
            Catch ex As Exception

            End Try
        End If


    End Sub

#Region "多语言"
    Public Shared Function Info(ByVal inftxt As info_Text) As String

        ' Any language other than the two Chinese values falls back to English. The enum value is
        ' the array index, so all three arrays must keep the order and length of info_Text.
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If

    End Function

#End Region

    '页面弹窗多线程刷新
    Public Shared Sub MsgboxShow(ByRef msg As String)
        ' Invoke is synchronous, so a background caller waits here until the message box is
        ' closed. Frm_MDI must be assigned before any call.
        If Frm_MDI.InvokeRequired Then
            Frm_MDI.Invoke(New De_MsgboxShow(AddressOf UI_MsgboxShow), msg)
        Else
            UI_MsgboxShow(msg)
        End If
    End Sub

    Public Shared Sub UI_MsgboxShow(ByVal str As String)
        MsgBox(str, MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub


    Public Delegate Sub De_ProgressBarShow(ByVal value As Integer)

    Public Shared ProBarCurrentValue As Integer

    '进度条刷新函数
    Public Shared Sub ProgressBarShow(ByVal value As Integer)
        If Frm_MDI.InvokeRequired Then
            Frm_MDI.Invoke(New De_ProgressBarShow(AddressOf UI_ProgressBarShow), value)
        Else
            UI_ProgressBarShow(value)
        End If
    End Sub


    Public Shared Sub UI_ProgressBarShow(ByVal value As Integer)
        ' A negative value hides the bar and sets it to zero, while ProBarCurrentValue still keeps
        ' the negative value. A value outside Minimum..Maximum makes ToolStripProgressBar.Value
        ' throw ArgumentOutOfRangeException.
        If value < 0 Then
            ProgressBar.Value = 0
            ProgressBar.Visible = False
        Else
            ProgressBar.Visible = True
            ProgressBar.Value = value
        End If
        ProBarCurrentValue = value
    End Sub

    Public Delegate Sub De_Set_fr_From()

    '页面刷新
    Public Shared Sub FromRefresh()
        If Frm_MDI.InvokeRequired Then
            Frm_MDI.Invoke(New De_Set_fr_From(AddressOf UI_Set_fr_From))
        Else
            UI_Set_fr_From()
        End If
    End Sub

    Public Shared Sub UI_Set_fr_From()
        If fr IsNot Nothing Then
            ' Hiding and showing the form again makes it redraw.
            fr.Visible = False
            fr.Visible = True
        End If
    End Sub

    Public Delegate Sub De_Set_Button(ByVal isShow As Boolean)

    Public Shared Sub ExitButtonShow(ByVal isShow As Boolean) '@1是否显示退出
        ' Marshals onto the thread that owns ButtonCancel rather than Frm_MDI.
        If ButtonCancel.InvokeRequired Then
            ButtonCancel.Invoke(New De_Set_Button(AddressOf Set_Button), isShow)
        Else
            Set_Button(isShow)
        End If
    End Sub

    Public Shared Sub Set_Button(ByVal isShow As Boolean)
        If isShow Then
            ButtonCancel.Visible = True
        Else
            ButtonCancel.Visible = False
        End If
    End Sub


    Public Delegate Sub De_SetLabelText(ByVal Lb As Label, ByVal str As String)

    Public Shared Sub SetLabelText(ByVal Lb As Label, ByVal str As String)
        ' From another thread the method calls itself through Invoke; on the UI thread that second
        ' call takes the Else branch and sets the text.
        If Lb.InvokeRequired Then
            Lb.Invoke(New De_SetLabelText(AddressOf SetLabelText), Lb, str)
        Else
            Lb.Text = str
        End If

    End Sub

End Class
