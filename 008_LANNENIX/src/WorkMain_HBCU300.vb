' Runs a serial polling state machine for one module. Each call of Main_BigCycle advances the
' shared step counter WorkNum and runs one step, so repeated calls cycle through several kinds of
' work: real-time reads, configuration reads and writes, calibration transfers, event-log
' operations, remote control and character-table downloads. Most steps act only when their ComCmd
' flag has been set elsewhere, and they clear that flag when done. Most failed ReadWriteData calls
' set WorkNum to 0, so the next call runs step 1 and drops pending commands. ReadModConfig,
' ReadMonitorConfig and WriteConfig walk the BigConfig_ groups in a fixed order and stop at the
' first failure.
Imports System.Windows.Forms
Imports NorleNix.SharedFun.ModuleProcess
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports System.Threading
Imports System
Imports NorleNix
Imports LANNENIX.ParaSet_HBCU300
Imports LANNENIX.Define_HBCU300

Module WorkMain_HBCU300
    Public interval As UInt16 = 10
    Public Sub Main_BigCycle()
        Dim i As Integer
        Dim refreshtreeview As Boolean = False  '更新树控件
        Try
            ' WorkNum grows by one on every call. A pending calibration write (WriteJZData
            ' nonzero) jumps straight to step 6 on every call until step 6 or step 1 clears it, so
            ' it takes priority over all other steps.
            WorkNum += 1
            If ComCmd.WriteJZData > 0 Then WorkNum = 6
            ' Port settings are compared with _BaudRate, _Parity and _StopBits at the start of
            ' each cycle and reassigned only when they differ. A change made elsewhere therefore
            ' takes effect before the next transfer.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.Parity <> CType(_Parity, IO.Ports.Parity) Then
                COM.Parity = CType(_Parity, IO.Ports.Parity)
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.StopBits <> CType(_StopBits, IO.Ports.StopBits) Then
                COM.StopBits = CType(_StopBits, IO.Ports.StopBits)
                debugPrint("切换了_StopBits @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            Select Case WorkNum        ' 具体执行
                ' Reached when a previous step set WorkNum to 0. It zeroes the command flags
                ' listed here, hides the progress bar and exit button, and requests Com_Refresh
                ' only while Com_Err is not set.
                Case 1                       '给所有发送命令变量清零，停止全部通讯动作
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = False
                    ComCmd.ReadUcode = False
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    ComCmd.RData = 0
                    ProgressBarShow(-1)
                    ExitButtonShow(False)
                    If Not Com_Err Then
                        Com_Refresh = True
                    End If
                Case 2      '获取实时数据         '实时采集
                    Dim Stw As New Stopwatch
                    Stw.Start()
                    ' A nonzero WriteModaddr means a one-shot write with function 6 to register
                    ' &H7D0 at address 0. TestConnect is true only around that write. WriteModaddr
                    ' is cleared on both success and failure, so the write is never retried
                    ' automatically.
                    If WriteModaddr > 0 Then
                        TestConnect = True
                        If Not ReadWriteData(0, 6, &H7D0, CType(WriteModaddr, UInt16)) Then
                            WorkNum = 0
                            WriteModaddr = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                        TestConnect = False
                        WriteModaddr = 0
                    End If
                    If ComCmd.OnCommunicationSet Then
                        ReadMod通讯()
                    End If
                    ' Two function-3 reads: 58 registers from 100 go into RealTimeByteData, then
                    ' 147 registers from 160 go into RealTimeData. InData is overwritten by every
                    ' ReadWriteData call, so each block is copied out before the next read.
                    If Not ReadWriteData(ModAddr, 3, 100, 58) Then WorkNum = 0 : Exit Sub
                    InData.CopyTo(RealTimeByteData, 0)
                    If Not ReadWriteData(ModAddr, 3, 160, 147) Then WorkNum = 0 : Exit Sub
                    refreshtreeview = False
                    ' Element 104 is compared with the previous RealTimeData before the copy,
                    ' because afterwards they would always match. A change rebuilds the tree via
                    ' UpdateBAUTreeNode. The same element also sizes the detail reads below.
                    If InData(104) <> RealTimeData(104) Then refreshtreeview = True
                    InData.CopyTo(RealTimeData, 0)
                    If refreshtreeview Then
                        UpdateBAUTreeNode()
                    End If

                    ' Bits 1, 2 and 3, numbered as BitByteN counts them, are tested in that order,
                    ' and the first set bit decides AlarmType. For example, a word with bits 2 and
                    ' 3 set gives AlarmType 2. If none are set, only 公共故障报警 is cleared and
                    ' AlarmType keeps its old value.
                    Dim word1 As UInt16 = Define_HBCU300.RealTimeByteData(0)
                    If NorleNix.SharedFun.BitByteN(word1, 1) Then
                        公共故障报警 = True
                        AlarmType = 1
                    Else
                        If NorleNix.SharedFun.BitByteN(word1, 2) Then
                            公共故障报警 = True
                            AlarmType = 2
                        Else
                            If NorleNix.SharedFun.BitByteN(word1, 3) Then
                                公共故障报警 = True
                                AlarmType = 3
                            Else
                                公共故障报警 = False
                            End If
                        End If
                    End If


                    ' Read_Config_Flag makes ReadMonitorConfig run once when monitor reading
                    ' starts. The flag is then cleared so later passes skip it.
                    If ComCmd.RMonitorConfig Then
                        If Read_Config_Flag Then
                            ReadMonitorConfig()
                            Read_Config_Flag = False
                        End If
                        If ComCmd.RdetailData Then
                            ' Count is Min(RealTimeData(104) * 64, ReadVTMaxCount). For example, a
                            ' value of 3 requests 192 registers from 500 and 192 from 1000, unless
                            ' ReadVTMaxCount is smaller. The read at 1500 uses value * 2 (6 for a
                            ' value of 3) with no cap.
                            If Not ReadWriteData(ModAddr, 3, 500, Math.Min(Define_HBCU300.RealTimeData(104) * 64, ReadVTMaxCount)) Then WorkNum = 0 : Exit Sub
                            InData.CopyTo(BmuCellData, 0)

                            If Not ReadWriteData(ModAddr, 3, 1000, Math.Min(Define_HBCU300.RealTimeData(104) * 64, ReadVTMaxCount)) Then WorkNum = 0 : Exit Sub
                            InData.CopyTo(BmuTempData, 0)

                            If Not ReadWriteData(ModAddr, 3, 1500, Define_HBCU300.RealTimeData(104) * 2) Then WorkNum = 0 : Exit Sub
                            InData.CopyTo(BmuConTempData, 0)
                        End If
                    End If

                    ' Counts down once per real-time pass. When it reaches 0 or below it is
                    ' reloaded with 30 and the monitor configuration is re-read, so that refresh
                    ' happens about every 30th pass through step 2.
                    ReadModdataCount -= 1
                    If ReadModdataCount <= 0 Then
                        ReadModdataCount = 30
                        ReadMonitorConfig()
                    End If
                    ' The elapsed time covers the whole real-time step, including any
                    ' module-address write and its message box.
                    Stw.Stop()
                    debugPrint("所花费的时间: " & Stw.ElapsedMilliseconds & " 毫秒")

                Case 3     '获取配置数据         ' 第二次读参数,其他参数
                    ' RConfig is cleared before reading, so a failed read is reported once and not
                    ' retried on every cycle.
                    If ComCmd.RConfig = False Then Exit Sub
                    ComCmd.RConfig = False
                    If ReadModConfig() Then      '获取模块的配置系列数据
                        Dim updatetreeview As Boolean = False  ' 更新树控件
                        ' The tree-change decision is taken right after ReadModConfig, comparing
                        ' the configuration name just read with the monitor name. The event is
                        ' raised only after the form has been refreshed.
                        If ContrConfigName <> ContrMonitorName Then
                            updatetreeview = True
                        End If
                        SetLabelText(LableModeName, ContrConfigName)
                        ProgressBarShow(100)
                        ' The bar stays at 100 for 450 ms before it is hidden. ReadValueFlag is
                        ' set before FromRefresh, so the refresh sees the freshly read values.
                        Thread.Sleep(450)
                        ReadValueFlag = True
                        FromRefresh()
                        ProgressBarShow(-1)
                        If updatetreeview Then
                            RaiseEvent Ev_ChangeTreeview()
                        End If
                        MsgboxShow(Info(info_Text.读取配置完成))
                    Else
                        RestoreInitPassword()
                        WorkNum = 0
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                Case 4   '发送配置        III
                    If ComCmd.WConfig = False Then Exit Sub
                    ' Password check gates the write. On a communication failure or a wrong
                    ' password, WConfig is cleared but WorkNum is left alone, so polling goes on.
                    ' When WriteConfig itself fails, WorkNum 0 sends the next call through step 1,
                    ' and that step clears WConfig.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败")
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case Else
                            If Not WriteConfig() Then
                                MsgboxShow(Info(info_Text.写入数据失败))
                                RestoreInitPassword()
                                WorkNum = 0
                                Exit Sub
                            Else
                                ProgressBarShow(-1)
                                MsgboxShow(Info(info_Text.模块配置写入完成))
                            End If
                            ProgressBarShow(-1)
                            ComCmd.WConfig = False
                            Exit Sub
                    End Select
                Case 5   '主动上传校准数据
                    ' ReadJZData is not cleared here, so while it is set the 21 registers at 9000
                    ' are re-read on every pass through step 5. JZCSFlag tells other code that
                    ' JZCSData holds new values.
                    If ComCmd.ReadJZData = False Then Exit Sub
                    If Not ReadWriteData(ModAddr, 3, 9000, 21) Then WorkNum = 0 : Exit Sub
                    For i = 0 To 20
                        JZCSData(i) = InData(i)
                    Next
                    JZCSFlag = True
                Case 6
                    If ComCmd.WriteJZData = 0 Then Exit Sub
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                        Case Else
                            ' Entries equal to 65535 are skipped. Each other entry goes with
                            ' function 6 to the low 16 bits of WriteJZData plus its index. For
                            ' example, WriteJZData = &H1234 with i = 2 writes register &H1236. The
                            ' first failure abandons the rest of the buffer.
                            For i = 0 To UBound(JZDataBuf)
                                If JZDataBuf(i) <> 65535 Then
                                    If Not ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And 65535) + i, JZDataBuf(i)) Then
                                        WorkNum = 0
                                        ComCmd.WriteJZData = 0
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ComCmd.WriteJZData = 0
                    End Select
                Case 7
                    If ComCmd.ReadEventLog = False Then Exit Sub
                    ' ReadEventLog is cleared on both outcomes. The open event form reloads its
                    ' view only after a successful read, and only when fr is a Frm_Event.
                    Dim IsOK As Boolean = ReadEventlogFV1()   '读取故障记录
                    If IsOK Then
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录成功))
                        If TypeOf fr Is Frm_Event Then
                            Dim frm_e As Frm_Event = CType(fr, Frm_Event)
                            frm_e.UI_ReadLog()
                        End If
                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录失败))
                    End If
                Case 8   '清除事件记录
                    If ComCmd.ClrEventLog = False Then Exit Sub
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                        Case Else
                            ' ClrEventLog is cleared whatever ClearEvent returns. The grid of an
                            ' open Frm_Event is emptied only after success.
                            If Not ClearEvent() Then
                                MsgboxShow(Info(info_Text.清除历史记录失败))
                            Else
                                MsgboxShow(Info(info_Text.清除历史记录成功))
                                If TypeOf fr Is Frm_Event Then
                                    Dim frm As Frm_Event = CType(fr, Frm_Event)
                                    frm.ClearDatagridView()
                                End If
                            End If
                            ComCmd.ClrEventLog = False
                    End Select
                Case 9
                    If ComCmd.RemoteControl = 0 Then Exit Sub
                    ' RemoteContorlFlag picks the request. With 0, function 5 writes the value 0
                    ' to coil 6 + RemoteControl - 1. With -1, function 6 writes RemoteContorlValue
                    ' to register RemoteControl - 1. Any other value writes &HFF00, the Modbus
                    ' coil ON value. For example, RemoteControl = 2 with flag 0 writes 0 to coil
                    ' 7.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, 6 + ComCmd.RemoteControl - 1, RemoteContorlFlag) Then WorkNum = 0 : Exit Sub
                    ElseIf RemoteContorlFlag = -1 Then
                        If Not ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue) Then WorkNum = 0 : Exit Sub
                    Else
                        If Not ReadWriteData(ModAddr, 5, 6 + ComCmd.RemoteControl - 1, &HFF00&) Then WorkNum = 0 : Exit Sub
                    End If
                    ' After any successful request the flag becomes 1, so later commands send
                    ' &HFF00 until other code sets the flag again.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                Case 10
                    ' Steps 10 and 11 chain: after clearing the flash, WriteChars is set so the
                    ' next call's step 11 writes the character data and the U codes.
                    If ComCmd.WriteClearFlash = False Then Exit Sub
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True
                Case 11
                    If ComCmd.WriteChars = False Then Exit Sub
                    WriteFlashZK()
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                Case 12    '下载字符到Flash
                    ' Language strings wait while a flash clear or a character write is still
                    ' pending, so they are written only after those steps.
                    If ComCmd.WriteClearFlash Then Exit Sub
                    If ComCmd.WriteChars Then Exit Sub
                    If Not ComCmd.WriteLangString Then Exit Sub
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)
                Case 13    '获取英文U码
                    If Not ComCmd.ReadUcode Then Exit Sub
                    ComCmd.ReadUcode = False
                    ' Reads 4 registers at &H4E20. A first value above 1000 is treated as invalid:
                    ' it sets WStrWordUcodeFlag and stops. The total count is raised to at least
                    ' the fixed count before reading that many registers from &H4E24.
                    If Not ReadWriteData(ModAddr, 3, &H4E20&, 4) Then WorkNum = 0 : Exit Sub  '20000 
                    If InData(0) > 1000 Then ZK.WStrWordUcodeFlag = True : Exit Sub
                    ZK.ZK_Num_FixedHZ = InData(0)
                    ZK.ZK_Num_CountHZ = InData(1)
                    If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                    If Not ReadWriteData(ModAddr, 3, &H4E24&, ZK.ZK_Num_CountHZ) Then WorkNum = 0 : Exit Sub  '20004 
                    ZK.StrWord = ""
                    ZK.StrWordUcode = ""
                    ZK.StrDefaultNum = 0
                    Dim ni As Integer
                    Dim sm1 As String
                    For ni = 0 To ZK.ZK_Num_CountHZ - 1
                        ' Adding &H10000 makes Hex return five digits, so Mid(..., 2, 4) gives a
                        ' zero-padded four-digit code. For example, &H41 becomes "10041" and then
                        ' "0041". Codes that produce a null character still go into StrWordUcode
                        ' but are left out of StrWord and StrDefaultNum.
                        sm1 = Mid(Hex(InData(ni) + &H10000), 2, 4)           '汉字从0开始
                        ZK.StrWordUcode += sm1
                        If "" = ChrW(CInt("&h" + sm1)) Or ChrW(CInt("&h" + sm1)) = vbNullChar Then
                            Continue For
                        End If
                        ZK.StrWord += ChrW(CInt("&h" + sm1))     '不去分号
                        ZK.StrDefaultNum += 1
                    Next
                    debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord)
                    ComCmd.ReadUcode = False
                Case 14
                    ' Raises ReadMoreOverEvent_Small only when the Small flag is set and the Big
                    ' flag is not. Neither flag is cleared in this step.
                    If Not ComCmd.ReadMoreEventLog_Big And Not ComCmd.ReadMoreEventLog_Small Then Exit Sub
                    If ComCmd.ReadMoreEventLog_Big Then
                        Return
                    Else
                        If ComCmd.ReadMoreEventLog_Small Then
                            RaiseEvent ReadMoreOverEvent_Small()
                            Return
                        End If
                    End If
                Case 15
                    ' ClrMoreEventLog is cleared on all three outcomes of the password check.
                    If ComCmd.ClrMoreEventLog = False Then Exit Sub
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Case ReadPWResult.密码错误
                            ComCmd.ClrMoreEventLog = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                        Case Else
                            ComCmd.ClrMoreEventLog = False
                    End Select
                Case Else
                    ' Values past 15 wrap to 1 without running step 1's clearing, so the next call
                    ' starts again at the real-time step 2.
                    WorkNum = 1
            End Select
        Catch ex As Exception
            ' Exceptions are only logged. WorkNum keeps its value, so the next call simply moves
            ' on to the following step.
            debugPrint(ex.ToString())
        End Try
    End Sub

    Public Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub
    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview

    ''' <summary>
    ''' Returns the result of BigConfig_2000.ReadModValue and hides the exit button on failure. Step
    ''' 2 calls it but ignores the result.
    ''' </summary>
    Public Function ReadMod通讯() As Boolean

        If Not BigConfig_2000.ReadModValue() Then
            ExitButtonShow(False)
            Return False
        End If
        Return True
    End Function


    '检测串口及读取模块数据
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        ' Reads the eight groups in the order 2000, 2100, 2300, 2400, 2500, 2600, 2700, 3700. The
        ' first failure hides the progress bar and exit button and returns False. WriteConfigNow
        ' selects the low progress scale (5 to 30); otherwise the bar runs from 15 to 90.
        Dim temp As Boolean = False
        ProgressBarShow(5)
        If WriteConfigNow Then
            ExitButtonShow(True)
        End If
        If BigConfig_2000.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(15)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2100.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(8)
            Else
                ProgressBarShow(25)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2300.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(35)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(45)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2500.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(55)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2600.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(65)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2700.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(28)
            Else
                ProgressBarShow(85)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3700.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(90)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        Return True
    End Function

    '读模块监视数据的配置
    Public Function ReadMonitorConfig() As Boolean
        ' Re-reads only groups 2000, 2400 and 2500. It is used by the periodic refresh in step 2,
        ' and a failure is not reported there.
        If Not BigConfig_2000.ReadModValue() Then Return False
        If Not BigConfig_2400.ReadModValue() Then Return False
        If Not BigConfig_2500.ReadModValue() Then Return False
        Return True
    End Function

    '将界面数据写入模块控制器
    Public Function WriteConfig() As Boolean
        ' The first phase reads all eight groups in the same order as ReadModConfig, moving the
        ' bar from 5 to 33. A failure returns False without touching the UI, and step 4 then
        ' reports it and resets the cycle.
        If BigConfig_2000.ReadModValue() Then
            ProgressBarShow(5)
        Else
            Return False
        End If
        If BigConfig_2100.ReadModValue() Then
            ProgressBarShow(8)
        Else
            Return False
        End If
        If BigConfig_2300.ReadModValue() Then
            ProgressBarShow(10)
        Else
            Return False
        End If
        If BigConfig_2400.ReadModValue() Then
            ProgressBarShow(15)
        Else
            Return False
        End If
        If BigConfig_2500.ReadModValue() Then
            ProgressBarShow(20)
        Else
            Return False
        End If
        If BigConfig_2600.ReadModValue() Then
            ProgressBarShow(25)
        Else
            Return False
        End If
        If BigConfig_2700.ReadModValue() Then
            ProgressBarShow(30)
        Else
            Return False
        End If
        If BigConfig_3700.ReadModValue() Then
            ProgressBarShow(33)
        Else
            Return False
        End If

        '以上先读取原模块的数据，将新的数据更新到读取的数据中，然后重新写入

        '地址(+ModAddrOffset) , DataCount
        If Not BigConfig_2000.WriteConfig(40, 5) Then Return False
        ' Group 2000 starts at 40 with 5 registers. From 50 on, the ranges are back to back: 50 +
        ' 3 = 53, 53 + 2 = 55, then steps of 5 up to 75, so the last group ends at 79. Writes stop
        ' at the first failure, and groups already written are left as they are.
        If Not BigConfig_2100.WriteConfig(50, 3) Then Return False
        If Not BigConfig_2300.WriteConfig(53, 2) Then Return False
        If Not BigConfig_2400.WriteConfig(55, 5) Then Return False
        If Not BigConfig_2500.WriteConfig(60, 5) Then Return False
        If Not BigConfig_2600.WriteConfig(65, 5) Then Return False
        If Not BigConfig_2700.WriteConfig(70, 5) Then Return False
        If Not BigConfig_3700.WriteConfig(75, 5) Then Return False

        Return True
    End Function


    ''' <summary>
    ''' Raised by step 14 when only the Small flag is set.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
End Module
