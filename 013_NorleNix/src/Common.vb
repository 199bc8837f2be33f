' Holds the program-wide shared state and the helpers every screen uses. That state covers
' connection settings, UI handles, command flags and version fields. The helpers give localized
' message text, UI updates safe to call from any thread, a size-rotated debug log and the register
' transfer ReadWriteData. ReadWriteData builds an 8-byte request with Calc_CRC and ShiftR and
' sends it over USB, the serial port COM or TCPClient, as USB_Com and TCP_IP choose. It then waits
' in DoEvents loops bounded by Tmr_Rxd, checks the reply and unpacks it into InData. The UI
' helpers marshal onto the thread of Frm_MDI, ButtonCancel or the given label, so those handles
' must be set before any call.
#Region "Imports"

Imports System.IO
Imports System.Media
Imports Microsoft.VisualBasic.FileIO.FileSystem


#End Region

Public Class Common

#Region "公用静态变量"

    Public Shared SoftPassword As UInt16 = 318

    ''' <summary>
    ''' Used by ReadWriteData when TCP_IP is set and USB_Com is not; if it is Nothing the transfer
    ''' fails at once.
    ''' </summary>
    Public Shared TCPClient As ModbusTCP

    ''' <summary>
    ''' Chooses which message array Info reads; any value other than 简体中文 or 繁体中文 gives English.
    ''' </summary>
    Public Shared Language As _Language = _Language.简体中文

    ''' <summary>
    ''' Invoke target of MsgboxShow, ProgressBarShow and FromRefresh; it must be assigned before
    ''' those are called from any thread.
    ''' </summary>
    Public Shared Frm_MDI As Form '主窗体

    Public Shared TopLable As Label

    ''' <summary>
    ''' Redisplayed by UI_Set_fr_From, which toggles its Visible flag.
    ''' </summary>
    Public Shared WithEvents fr As New Form

    Public Shared Tree As TreeView '目录菜单

    ''' <summary>
    ''' Driven by ProgressBarShow; ReadWriteData moves it while a transfer runs.
    ''' </summary>
    Public Shared ProgressBar As ToolStripProgressBar


    Public Shared MainMenu As MenuStrip
    Public Shared MainTool As ToolStrip

    ''' <summary>
    ''' Shown or hidden by ExitButtonShow, marshalled through this button's own thread.
    ''' </summary>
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
    Public Shared PicData(7, picWidth - 1) As Byte

    Public Shared warnFrm As Form

    Public Shared warnFrmShow As Boolean = False

    Public Shared userPagePic As Bitmap

    Public Shared JZCSFlag As Boolean = False

    Public Shared FirstConnect As Boolean

    Public Shared notMatchVerFlag As Boolean = True

    ''' <summary>
    ''' Working register of Calc_CRC, with CRCH the high byte and CRCL the low byte; callers set
    ''' both to &amp;HFF before the first byte and read them afterwards.
    ''' </summary>
    Public Shared CRCL As Byte, CRCH As Byte

    ''' <summary>
    ''' Select the transport in ReadWriteData: USB_Com wins over TCP_IP, and with both False the
    ''' serial port COM is used.
    ''' </summary>
    Public Shared USB_Com As Boolean, TCP_IP As Boolean, CAN As Boolean

    ''' <summary>
    ''' Rolling frame address for USB transfers: ReadWriteData advances it once per chunk and sends
    ''' it in place of the device address, cycling through 1..255.
    ''' </summary>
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

    ''' <summary>
    ''' Shared command flags and counters grouped under one name; ReadEventLog also makes
    ''' ReadWriteData step the progress bar instead of scaling it.
    ''' </summary>
    Public Class ComCmd
        Public Shared RConfig As Boolean '读配置文件
        Public Shared WConfig As Boolean '写配置文件
        Public Shared RemoteControl As UInt32 '远程控制
        Public Shared RData As Byte
        Public Shared RLCDDisPlay As Boolean '屏幕显示
        Public Shared ClrEventLog As Boolean '清除事件记录
        Public Shared ReadEventLog As Boolean '读事件记录

        Public Shared ReadJZData As Boolean
        Public Shared WriteJZData As UInt32
        Public Shared RMonitorConfig As Boolean
        Public Shared RdetailData As Boolean
        Public Shared times As UInt16

        Public Shared ReadModuleInfo As Boolean
        Public Shared WriteClearFlash As Boolean
        Public Shared WriteChars As Boolean
        Public Shared WriteLangString As Boolean
        Public Shared ReadUcode As Boolean
        Public Shared WritePicture As Boolean
        Public Shared ReadMoreEventLog_Big As Boolean
        Public Shared ReadMoreEventLog_Small As Boolean
        Public Shared ClrMoreEventLog As Boolean

        Public Shared OnCommunicationSet As Boolean
    End Class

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


    Public Enum Enum_ContrName
        HBMU100 = 0
        HBCU100 = 0
    End Enum

    ''' <summary>
    ''' Members start at 1, so an unset ComType (0) matches none of them.
    ''' </summary>
    Public Enum _ComType
        COM = 1
        USB = 2
        TCP_IP = 3
        Cloud = 4
    End Enum

    ''' <summary>
    ''' ReadWriteData sets Com_Hold True when it starts and clears it at its L1 exit.
    ''' </summary>
    Public Shared Com_Hold As Boolean
    ''' <summary>
    ''' While True, ReadWriteData fails every attempt without sending; it starts True, so nothing is
    ''' sent until it is cleared.
    ''' </summary>
    Public Shared Com_Err As Boolean = True
    Public Shared Com_Refresh As Boolean = False
    ''' <summary>
    ''' Holds the outcome of the last ReadWriteData that reached L1: False after success, True after
    ''' failure.
    ''' </summary>
    Public Shared ComData_Err As Boolean = True
    ''' <summary>
    ''' Set by the Tmr_Rxd Elapsed handler; the wait loops in ReadWriteData poll it as their
    ''' timeout.
    ''' </summary>
    Public Shared Tmr_Rxd_Flag As Boolean

    ''' <summary>
    ''' Serial port used when neither USB_Com nor TCP_IP is set.
    ''' </summary>
    Public Shared COM As New IO.Ports.SerialPort
    ''' <summary>
    ''' Result buffer of ReadWriteData: one UInt16 per register, filled from index 0 and grown chunk
    ''' by chunk; read it only after a True result.
    ''' </summary>
    Public Shared InData() As UInt16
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
    ''' Each value indexes the three info_Text_* arrays, so a new member needs a string at the same
    ''' position in all of them.
    ''' </summary>
    Public Enum info_Text  '语言相关
        提示 = 0
        配置版本过高_升级上位机至 = 1
        写入数据失败 = 2
        模块配置写入完成 = 3
        缺少字库文件_请与厂家联系 = 4
    End Enum

    Public Shared info_Text_C() As String =
          New String() {
           "提示",
         "配置版本过高，升级上位机至", "写入数据失败!", "模块配置写入完成!", "缺少字库文件,请与厂家联系!"}
    Public Shared info_Text_TW() As String =
          New String() {
           "提示",
         "配置版本过高，升级上位机至", "寫入數據失敗!", "模塊配置寫入完成!", "缺少字庫文件,請與廠家聯繫!"}

    Public Shared info_Text_E() As String =
          New String() {
           "Info",
         "Config File Ver is too high，upgrade Upper Software to", "The download data failure!", "The data writes in to complete!", "The GB document doesn't exist,please contact the manufacturer!"}

#End Region


#Region "ContrMonitorSofVersion  BCD编码，0011表示0.11；0101表示1.01；1102表示11.02"

#End Region

#Region "多语言"
    Public Shared Function getContrType(ByVal val As UInt16) As String
        Return ""
    End Function

    ''' <summary>
    ''' Empty here; LoadTree, TreeViewEvents, Main_Cycle and the file functions act only where a
    ''' derived class overrides them, and the empty functions return False.
    ''' </summary>
    Public Overridable Sub LoadTree(ByRef TV As TreeView)

    End Sub

    Public Overridable Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub

    ''' <summary>
    ''' For a screen that TreeViewEvents opens maximized: under Mono, laid out in an area smaller than
    ''' designed, contents centred by their anchors moved off the left edge, out of reach. The designed
    ''' size stays the area the screen scrolls over, and those contents stay where designed. Showing the
    ''' screen scrolls it to its focused control, so the caller sets AutoScrollPosition to (0, 0) after Show.
    ''' </summary>
    Protected Shared Sub KeepDesignedPlace(ByVal f As Form)
        ' The designed client size becomes the scroll extent, so a smaller window shows scroll
        ' bars instead of squeezing the layout.
        f.AutoScrollMinSize = f.ClientSize
        For Each c As Control In f.Controls
            ' Controls anchored to neither Left nor Right are the ones the layout centres; adding
            ' Left pins their X, while Right-only or both-sided anchors stay as they are.
            If (c.Anchor And (AnchorStyles.Left Or AnchorStyles.Right)) = 0 Then c.Anchor = c.Anchor Or AnchorStyles.Left
        Next
    End Sub

    Public Overridable Sub Main_Cycle()

    End Sub

    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean

    End Function

    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean

    End Function
    Public Overridable Function ConvertConfigFile(ByVal Filename As String, tempStr As String) As Boolean

    End Function

    ''' <summary>
    ''' Applies the culture to the given form first and then to each of its open MDI children, since
    ''' SetLanguage walks only one form's controls.
    ''' </summary>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)

        Try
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
    ''' Feeds one byte into the CRC held in CRCH:CRCL. The byte is XORed into the low byte, then the
    ''' 16-bit register is shifted right eight times, XORing &amp;HA001 whenever the bit shifted out
    ''' was 1. Starting from &amp;HFFFF and sending CRCL before CRCH gives the Modbus RTU check.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer
        CRCL = CRCL Xor Va
        For i = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, carrying bit 0 of VH into bit 7 of VL; e.g.
    ''' VH=&amp;H01, VL=&amp;H02 become VH=&amp;H00, VL=&amp;H81.
    ''' </summary>
    Public Shared Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

    '通过循环判断，延时Num毫秒，不耽误主界面相应更新动作
    Public Shared Sub DelayTime(ByVal num As Long)
        ' DateTime ticks are 100 ns, so num milliseconds are num * 10000 ticks; e.g. DelayTime(50)
        ' spins until 500000 ticks pass while DoEvents keeps the UI responsive.
        Dim ticks As DateTime = DateTime.Now
        Do
            Application.DoEvents()
        Loop While (DateTime.Now.Ticks - ticks.Ticks) < num * 10000
    End Sub


    '打开HAT800
    Public Shared Sub OpenHAT800Series()
        Try
            ' The program is looked for beside this executable; if it is absent nothing happens,
            ' and any start error is swallowed.
            Dim filePath As String = Application.StartupPath + "\HAT800.exe"
            '文件是否存在，不存在则不允许打开此界面
            If FileExists(filePath) Then
                System.Diagnostics.Process.Start(filePath)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends msg and a CRLF to Log.txt in the all-users application data folder, but only when
    ''' that file already exists. An exception entry needs exceptionFlag and debugException; any
    ''' other entry needs both debugFlag and debugLogFile. A log over 0.5 MB (524288 bytes) is first
    ''' copied to a name with a yyyyMMddHHmmss suffix and then truncated. I/O errors are ignored.
    ''' </summary>
    Public Shared Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Dim path As String = ""

        Dim pathException As String = ""

        If exceptionFlag Or debugLogFile Then
            path = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "\Log.txt"
        End If

        If exceptionFlag = True And debugException Then
            Try
                If pathException <> "" AndAlso FileLen(pathException) > 0.5 * 1024 * 1024 Then
                    FileCopy(pathException, pathException + Format(Now(), "yyyyMMddHHmmss").ToString + ".txt")
                    File.Create(pathException).Dispose()
                End If
                If pathException <> "" Then File.AppendAllText(pathException, msg + vbCrLf)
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
    ''' <summary>
    ''' Looks up inftxt in the array for the current Language; 英文 and any unlisted value fall to
    ''' English.
    ''' </summary>
    Public Shared Function Info(ByVal inftxt As info_Text) As String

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
        ' Invoke is synchronous, so a worker thread waits here until the user closes the box.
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


    ''' <summary>
    ''' A negative value hides the bar and resets it to 0; otherwise it is shown and set, so value
    ''' must lie within the bar's Minimum..Maximum. ProBarCurrentValue keeps the raw value,
    ''' negatives included.
    ''' </summary>
    Public Shared Sub UI_ProgressBarShow(ByVal value As Integer)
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

    ''' <summary>
    ''' Hiding and reshowing fr forces it to be laid out and painted again.
    ''' </summary>
    Public Shared Sub UI_Set_fr_From()
        If fr IsNot Nothing Then
            fr.Visible = False
            fr.Visible = True
        End If
    End Sub

    Public Delegate Sub De_Set_Button(ByVal isShow As Boolean)

    Public Shared Sub ExitButtonShow(ByVal isShow As Boolean) '@1是否显示退出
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
        ' Called from another thread, it re-invokes itself on the label's thread, where it then
        ' takes the Else branch.
        If Lb.InvokeRequired Then
            Lb.Invoke(New De_SetLabelText(AddressOf SetLabelText), Lb, str)
        Else
            Lb.Text = str
        End If

    End Sub

    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' 读取控制器参数密码(2001), 与软件密码不一致时需要输入密码
    ''' </summary>
    Public Shared Function ReadModulePassword() As ReadPWResult
        ' Reads one holding register (function 3) at 2001 from ModAddr into InData(0);
        ' BarValueStart -1 skips the scaled progress update.
        If ReadWriteData(ModAddr, &H3, 2001, 1, 0, -1, 100) = False Then
            Return ReadPWResult.通讯失败
        End If
        ' When the controller's value differs from SoftPassword, the user must confirm an InPW
        ' dialog; anything but OK is reported as 密码错误.
        If InData(0) <> SoftPassword Then
            If New InPW().ShowDialog() <> Windows.Forms.DialogResult.OK Then Return ReadPWResult.密码错误
        End If
        Return ReadPWResult.密码正确
    End Function

    Public Shared Sub RestoreInitPassword()

    End Sub

    ''' <summary>
    ''' 读写数据
    ''' </summary>
    ''' <param name="Addr">设备地址</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">起始寄存器</param>
    ''' <param name="DataLeng">所读取字或位的长度</param>
    ''' <param name="ByteNum">字节数(默认值为0）</param>
    ''' <returns>返回布尔值，表示成功或失败</returns>
    ''' <remarks></remarks>
    Public Shared Function ReadWriteData(ByVal Addr As Byte, _
    ByVal FunNum As Byte, _
    ByVal StartAddr As UInt16, _
    ByVal DataLeng As UInt16, _
    Optional ByVal ByteNum As UInt16 = 0, _
    Optional ByVal BarValueStart As Integer = -1, _
    Optional ByVal BarValueEnd As Integer = 100) As Boolean
        debugPrint("#############800" & COM.BaudRate)
        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Dim DeltaData As Integer = 0

        Dim ByteTxd As UInt16
        Dim Count3 As UInt16
        Dim Count4 As UInt16
        Dim ByteRxd As UInt16
        Dim ReTryNum As Short
        Dim DataStart As Byte

        Dim TimeLong As Long

        ByteTxd = 0
        ByteRxd = 0

        DataStart = 3

        ' OrgDL keeps the full request length for the progress ratio, because DataLeng shrinks as
        ' chunks complete.
        Dim OrgDL As UInt16 '记录原始的数据长度
        OrgDL = DataLeng
        ' Any runtime error jumps to L1, which records ComData_Err and clears Com_Hold, and the
        ' function returns False.
        On Error GoTo L1
        Com_Hold = True



        ' The attempt budget is shared by all chunks of one call: 1 during a connection test,
        ' otherwise 3. Each timeout or CRC failure spends one.
        ReTryNum = IIf(TestConnect, 1, 3)

' Start of each chunk. ByteRxd counts registers already stored, so it offsets both the start
' register and the InData index.
L03:          '超过120个功能码需要分多次传输

        Dim maxCode As UInt16
        ' USB frames carry at most 93 registers and the serial/TCP path 120. On USB the address
        ' byte is replaced by YzCode, advanced each chunk through 1..255.
        If USB_Com Then '根据连接的是USB还是串口进行选择
            maxCode = 93
            '定义虚拟组态工业软件的起始通讯码
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
        Else
            maxCode = 120
        End If
        ' Only function 3 is split; e.g. 250 registers over serial go as 120, 120 and 10, with
        ' DataLeng dropping to 130 and then 10 between passes.
        If DataLeng > maxCode And FunNum = 3 Then
            Count4 = maxCode
        Else
            Count4 = DataLeng
        End If
        '****************************************
        ' 处理进度条
        '****************************************
        If ComCmd.ReadEventLog Then
            If DeltaData < 90 Then
                DeltaData += 7
            Else
                DeltaData = 96
            End If
            ProgressBarShow(DeltaData)
        Else
            ' Otherwise the bar is scaled by the share of registers already received: with start
            ' 20, end 80, OrgDL 250 and ByteRxd 120 it shows 60*120/250+20 = 48.8, stored as 49.
            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                DeltaData = (BarValueEnd - BarValueStart) * ByteRxd / OrgDL + BarValueStart
                ProgressBarShow(DeltaData)
            End If
        End If
' Retry entry: each attempt clears the result and rechecks the link, and failing either check ends
' the call at L1.
L02:
        If ReTryNum < 3 Then debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & ReTryNum) '正式版本删除，此调试信息
        ReadWriteData = False
        If Com_Err Then GoTo L1
        If Not USB_Com And TCP_IP Then
            If Not TCPClient Is Nothing Then
                If Not TCPClient.Connected Then
                    GoTo L1
                End If
            End If
        End If

        ' Function 6 always takes its reply length from the table below, whatever the caller
        ' passed.
        If FunNum = 6 Then ByteNum = 0

        ' ByteNum is the expected reply length in bytes, ByteTxd the data bytes in it, and
        ' DataStart their offset in the reply.
        If ByteNum = 0 Then

            ' Coils pack 8 per byte, plus address, function, byte count and two CRC bytes: 20
            ' coils need 3 data bytes, so ByteNum is 8.
            If FunNum = 1 Then
                If Count4 <= 8 Then
                    ByteNum = 6
                ElseIf Count4 > 8 And Count4 <= 16 Then
                    ByteNum = 7
                Else
                    ByteNum = (Count4 \ 8) + IIf(Count4 Mod 8 <> 0, 1, 0) + 5
                End If
                ByteTxd = ByteNum - 5
                DataStart = 3
            ElseIf FunNum = 3 Or FunNum = 4 Then

                ' Two bytes per register: 10 registers give ByteTxd 20 and ByteNum 25.
                ByteNum = (Count4 * 2) + 5
                ByteTxd = ByteNum - 5
                DataStart = 3
            ElseIf FunNum = 5 Then
                ByteNum = 8
                ByteTxd = ByteNum - 6
                DataStart = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8
                ByteTxd = ByteNum - 6
                DataStart = 4
            End If
        Else
            ' With a caller-given length, function 12 replies are taken to have 4 overhead bytes
            ' and data at offset 2; other codes assume 5 bytes and offset 3.
            If FunNum = 12 Then
                ByteTxd = ByteNum - 4
                DataStart = 2
            Else
                ByteTxd = ByteNum - 5
                DataStart = 3
            End If

        End If

        ' Request frame: address, function, start register and count (both big-endian), then the
        ' CRC, low byte first. For functions 5 and 6 the count slot carries DataLeng, the value
        ' being written.
        Dim TxdByte(7) As Byte

        TxdByte(0) = Addr
        TxdByte(1) = FunNum
        TxdByte(2) = (StartAddr + ByteRxd) >> 8
        TxdByte(3) = (StartAddr + ByteRxd) And &HFF
        TxdByte(4) = Count4 >> 8
        TxdByte(5) = Count4 And &HFF
        ' The CRC register must start at &HFFFF for each frame.
        CRCH = &HFF
        CRCL = &HFF
        Calc_CRC(TxdByte(0))
        Calc_CRC(TxdByte(1))
        Calc_CRC(TxdByte(2))
        Calc_CRC(TxdByte(3))
        Calc_CRC(TxdByte(4))
        Calc_CRC(TxdByte(5))

        TxdByte(6) = CRCL
        TxdByte(7) = CRCH
        If TCP_IP = False Then
            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(TxdByte))
        End If
        If USB_Com Then
            ' A zero from WriteReport counts as a failed send and ends the call without retrying.
            If WriteReport(TxdByte) = 0 Then
                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败")
                GoTo L1
            End If
        Else
            If TCP_IP = False Then
                debugPrint("发送波特率" & COM.BaudRate)
                ' Stale bytes are dropped on both sides so that BytesToRead later counts only this
                ' reply.
                COM.WriteTimeout = 1000
                COM.ReadTimeout = 2000
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(TxdByte, 0, 8)
            Else
                If TCPClient Is Nothing Then GoTo L1

                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & vbTab & "TCP_IP发送数据" & vbTab & "起始地址：" & StartAddr + ByteRxd & "功能码：" & FunNum & "数据长度：" & Count4)
                ' TCPClient builds its own frame from these fields; its reply replaces TxdByte and
                ' is used as is, without a CRC check.
                Call TCPClient.WriteAsyncData(Addr, StartAddr + ByteRxd, Count4, FunNum, Nothing)

                ' Waits up to 5 s for ReadSuccess; if Tmr_Rxd fires first, the attempt is spent
                ' and the request is sent again from L02.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 5000
                Tmr_Rxd.Enabled = True
                Do Until Tmr_Rxd_Flag
                    If TCPClient IsNot Nothing Then
                        If TCPClient.ReadSuccess Then
                            TxdByte = TCPClient.ReadData
                            Exit Do
                        End If
                    End If
                    Application.DoEvents()
                Loop
                If Tmr_Rxd_Flag Then
                    ReTryNum = ReTryNum - 1
                    If ReTryNum <= 0 Then
                        GoTo L1
                    End If
                    GoTo L02
                Else
                    Tmr_Rxd.Enabled = False
                End If
            End If
        End If

L0:

        If ByteNum <> 0 Then
            ' For USB and serial the buffer is reallocated to exactly the expected reply length.
            If Not TCP_IP Then ReDim TxdByte(ByteNum - 1)

            ' Tmr_Rxd bounds the whole wait to 2110 ms. The first 1100000 ticks (110 ms) are spent
            ' pumping messages before the port is polled.
            TimeLong = Now.Ticks


            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 2110
            Tmr_Rxd.Enabled = True
            Do While Now.Ticks - TimeLong <= 1100000
                Application.DoEvents()
            Loop

            ' If the timer ends this loop, the buffer keeps whatever ReadReport left in it and the
            ' CRC check below decides.
            If USB_Com Then
                Do Until Tmr_Rxd_Flag
                    If ReadReport(TxdByte) Then
                        Exit Do
                    End If
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Else '串口及TCP_IP通讯

                If Not TCP_IP Then

                    ' Only an exact count of ByteNum bytes is accepted; fewer or extra bytes at
                    ' timeout spend an attempt and resend.
                    Do Until Tmr_Rxd_Flag
                        If COM.BytesToRead = ByteNum Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(TxdByte, 0, ByteNum)
                    Else
                        ReTryNum = ReTryNum - 1
                        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据")
                        If ReTryNum <= 0 Then
                            GoTo L1
                        End If
                        GoTo L02
                    End If
                End If
            End If


            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(TxdByte))
            If ReTryNum < 3 Then debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData的ReTryNum值是" & ReTryNum) '正式版本删除，此调试信息


            ' The CRC is computed over all but the last two bytes and must equal them, low byte
            ' first.
            If USB_Com Or Not TCP_IP Then

                CRCH = &HFF
                CRCL = &HFF
                For Count3 = 0 To ByteNum - 3
                    Calc_CRC(TxdByte(Count3))
                Next Count3


                ' InData is grown to hold this chunk's words from index ByteRxd, even when the CRC
                ' then fails.
                If ByteTxd > 1 Then
                    ReDim Preserve InData((ByteTxd + 1) \ 2 - 1 + ByteRxd)
                    If TxdByte(ByteNum - 2) = CRCL And TxdByte(ByteNum - 1) = CRCH Then
                        ' Data bytes pair up big-endian into words: &H01, &H2C give 300. An odd
                        ' last byte stays alone in the low half of its word.
                        For Count3 = 0 To ByteTxd - 1 Step 2
                            InData(Count3 / 2 + ByteRxd) = TxdByte(Count3 + DataStart)
                            If Count3 + 1 < ByteTxd Then InData(Count3 / 2 + ByteRxd) = (InData(Count3 / 2 + ByteRxd) << 8) + TxdByte(Count3 + DataStart + 1)
                        Next Count3
                        ReadWriteData = True
                    End If

                ElseIf ByteTxd = 1 Then
                    ReDim Preserve InData(0)
                    If TxdByte(ByteNum - 2) = CRCL And TxdByte(ByteNum - 1) = CRCH Then
                        InData(0) = TxdByte(DataStart)
                        ReadWriteData = True
                    End If
                End If

            ElseIf TCP_IP Then
                ReDim Preserve InData((ByteTxd + 1) \ 2 - 1 + ByteRxd)
                For Count3 = 0 To ByteTxd - 1 Step 2
                    InData(Count3 \ 2 + ByteRxd) = CUInt(TxdByte(Count3))
                    If Count3 + 1 < ByteTxd Then InData(Count3 \ 2 + ByteRxd) = (InData(Count3 \ 2 + ByteRxd) << 8) + TxdByte(Count3 + 1)
                Next Count3
                ReadWriteData = True

            End If
            If ReadWriteData Then
                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功")
            Else
                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败#######################################################################################################################")
            End If

            ' A CRC mismatch spends an attempt; with none left the call ends at L1, otherwise the
            ' same chunk is resent.
            If Not ReadWriteData Then
                ReTryNum = ReTryNum - 1
                If ReTryNum <= 0 Then GoTo L1
                GoTo L02
            End If
        Else
            Exit Function
        End If


        ' Requests longer than one chunk continue with the next chunk: ByteRxd advances by
        ' maxCode, DataLeng shrinks and ByteNum is reset so the reply length is recomputed.
        ' Functions 1, 5 and 6 are sent only once.
        If DataLeng > maxCode Then
            If FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
                ByteRxd = ByteRxd + maxCode
                DataLeng = DataLeng - maxCode
                ByteNum = 0
                GoTo L03
            End If

        End If
' Common exit: ComData_Err is set to the inverse of the result and Com_Hold is released.
L1:    '系统出错

        If Not ReadWriteData Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Exit Function
    End Function

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a pool thread; the handler only sets Tmr_Rxd_Flag and
    ''' disables itself, making each wait a one-shot timeout.
    ''' </summary>
    Public Shared WithEvents Tmr_Rxd As New Timers.Timer
    Public Shared Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

End Class
