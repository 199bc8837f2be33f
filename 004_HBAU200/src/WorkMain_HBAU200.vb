' Runs a polling state machine for a device reached over a serial port. Each call to Main_BigCycle
' advances WorkNum by one step, applies any changed port settings, and then handles that step.
' Step 2 reads live status; the other steps carry out one-off commands flagged in ComCmd. Every
' request goes through ReadWriteData, and its reply is left in the shared InData buffer, which is
' copied at once into arrays such as RealTimeData_BAU before the next request overwrites it. A
' failed request sets WorkNum to zero, so the next call lands on step 1, which clears several
' pending commands. The helper functions read or write the four configuration blocks in a fixed
' order and drive the shared progress bar.
Imports System.Threading
Imports NorleNix.Common
Imports HBAU200.Define_HBAU200
Imports HBAU200.Common_HBAU200
Imports HBAU200.ParaSet_HBAU200
Module WorkMain_HBAU200
    Public Event Ev_Set_fr_From As NorleNix.Common.De_Set_fr_From
    ''' <summary>
    ''' Raised after a configuration read when the configured module name differs from the monitored
    ''' one, so listeners can rebuild their tree view.
    ''' </summary>
    Public Event Ev_ChangeTreeview As NorleNix.Common.De_ChangeTreeview

    ''' <summary>
    ''' Polling period for the monitor configuration in step 2. The counter ComCmd.times runs from 0
    ''' up to interval and then wraps, so with 10 the monitor read happens once every 11 passes
    ''' through that step.
    ''' </summary>
    Public interval As UShort = 10
    ''' <summary>
    ''' Handles exactly one step per call and must be called repeatedly; WorkNum keeps its value
    ''' between calls and sequences the steps.
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim i As Integer
        Dim rst As Boolean
        Dim Modname_change As Boolean = False
        Dim AcBroken As UShort
        Try
            ' Advances one step per call. The Case Else branch wraps any value past 15 back to 1,
            ' and a value of 0 left by a failure becomes 1 here, so the reset in step 1 runs.
            WorkNum += 1
            ' A pending calibration write jumps straight to step 6 on this call, so it is served
            ' ahead of the other steps, and the cycle then resumes at step 7. Each outcome handled
            ' in step 6 clears WriteJZData, so the jump happens once per request.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 6
            End If
            '=================外部参数设置  ==========================================
            '通讯设置
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If

            If COM.StopBits <> _StopBits Then
                COM.StopBits = _StopBits
                debugPrint("切换了_StopBits @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            '=================外部参数设置  结束======================================
            Select Case WorkNum
                ' Reached only when WorkNum was 0 before the increment, at start or after a failed
                ' request. Case Else sets 1, which the next increment turns into 2, so a normal
                ' wrap skips this reset.
                Case 1
                    ' Dropping these pending commands stops a half-finished sequence, such as a
                    ' font erase followed by a character write, from resuming after a
                    ' communication failure. The event-log commands and ReadJZData are not cleared
                    ' here.
                    ComCmd.RConfig = Nothing
                    ComCmd.WConfig = Nothing
                    ComCmd.WriteClearFlash = Nothing
                    ComCmd.WriteChars = Nothing
                    ComCmd.ReadUcode = Nothing
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    ComCmd.RData = 0

                    ProgressBarShow(-1)
                    ExitButtonShow(False)
                    ' Com_Refresh is raised only when no communication error is flagged.
                    If Com_Err Then
                    Else
                        Com_Refresh = True
                    End If
                Case 2
                    '读取模块状态************************************************************
                    If WriteModaddr > 0 Then
                        TestConnect = True
                        rst = ReadWriteData(0, 6, 2000, WriteModaddr, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            WriteModaddr = Nothing
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                        TestConnect = Nothing
                        WriteModaddr = Nothing
                    End If
                    '通讯设置
                    If ComCmd.OnCommunicationSet Then
                        ReadMod通讯()
                    End If
                    ' Main status read: 136 values starting at 0 from ModAddr into InData. A
                    ' failure aborts the step and restarts the cycle through step 1.
                    rst = ReadWriteData(ModAddr, 3, 0, 136, 0, -1, 100)
                    If rst = False Then
                        WorkNum = Nothing
                        Exit Sub
                    End If
                    TestConnect = Nothing
                    Modname_change = Nothing
                    '模式显示改变+++++++++++++++++++++
                    If InData(68) <> RealTimeData_BAU(68) Then
                        Modname_change = True
                    End If
                    InData.CopyTo(RealTimeData_BAU, 0)
                    If Modname_change Then
                        HBAU200.UpdateBAUTreeNode()
                    End If
                    '保存跳闸状态*****************************
                    AcBroken = RealTimeData_BAU(0)

                    '报警和关机输出，液晶表的跳闸键
                    If ComCmd.RMonitorConfig Then
                        If ComCmd.OnCommunicationSet Then
                            ReadMonitorConfig()
                        ElseIf ComCmd.times <= 0 Then
                            ReadMonitorConfig()
                        End If
                        ' Trace with interval 10: times 0 triggers a read and becomes 1, then
                        ' counts up to 10, which resets it to 0, so reads fall on every 11th pass.
                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                    End If
                    '*****************************************************************
                    '读取BCU
                    If Read_BCU_Flag Then
                        ' The BCU is addressed at BCU_ModAddr plus 2. Its 156 values from 0 are
                        ' copied into RealTimeData_BCU before InData is reused by the BMU reads.
                        rst = ReadWriteData(CByte(BCU_ModAddr + 2), 3, 0, 156, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            Exit Sub
                        End If
                        InData.CopyTo(RealTimeData_BCU, 0)
                        ' Values 129 to 143 each pack two counts for one index from 0 to 14. The
                        ' low byte is the temperature count and the value shifted right by 8 is
                        ' the cell count, so &H0C04 gives 4 temperatures and 12 cells.
                        For i = 0 To 15 - 1
                            BMU_Temp_Counts(i) = RealTimeData_BCU(129 + i) And &HFF
                            BMU_Cell_Counts(i) = RealTimeData_BCU(129 + i) >> 8
                        Next

                        '读取BMU数据
                        If Read_BMU_Flag Then

                            '读取电池平衡状态+++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            rst = ReadWriteData(CByte(BCU_ModAddr + 2), 3, 15, 34, 0, -1, 100)
                            If rst = False Then
                                WorkNum = Nothing
                                Exit Sub
                            End If
                            InData.CopyTo(CellBalance, 0)
                            '读取电池电压 ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            rst = ReadWriteData(CByte(BCU_ModAddr + 2), 3, 500, 500, 0, -1, 100)
                            If rst = False Then
                                WorkNum = Nothing
                                Exit Sub
                            End If
                            InData.CopyTo(BmuCellData, 0)
                            '读取电池温度 +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            rst = ReadWriteData(CByte(BCU_ModAddr + 2), 3, 1000, 500, 0, -1, 100)
                            If rst = False Then
                                WorkNum = Nothing
                                Exit Sub
                            End If
                            InData.CopyTo(BmuTempData, 0)
                            '读取接触器状态 +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            rst = ReadWriteData(CByte(BCU_ModAddr + 2), 3, 1500, 100, 0, -1, 100)
                            If rst = False Then
                                WorkNum = Nothing
                                Exit Sub
                            End If
                            InData.CopyTo(BmuConTempData, 0)
                        End If
                    End If
                Case 3
                    '读取配置
                    If ComCmd.RConfig = False Then
                        Exit Sub
                    Else
                        ComCmd.RConfig = Nothing
                    End If

                    rst = ReadModConfig()

                    If rst Then
                        ' A differing name raises Ev_ChangeTreeview once the form has been
                        ' refreshed.
                        If ContrConfigName <> ContrMonitorName Then
                            Modname_change = True
                        End If
                        SetLabelText(LableModeName, ContrConfigName)
                        ProgressBarShow(100)
                        ' The full bar stays visible for 450 ms before the form refresh and before
                        ' the bar is hidden.
                        Thread.Sleep(450)
                        ReadValueFlag = True
                        FromRefresh()
                        ProgressBarShow(-1)
                        If Modname_change Then
                            RaiseEvent Ev_ChangeTreeview()
                        End If
                        MsgboxShow(Info(info_Text.读取配置完成))
                    Else
                        ' On failure the initial password is restored and WorkNum is zeroed, so
                        ' the next call resets the pending commands in step 1.
                        RestoreInitPassword()
                        WorkNum = Nothing
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                Case 4
                    '写入配置
                    If ComCmd.WConfig = Nothing Then
                    Else
                        ' Writes are gated by the module password check. A communication failure
                        ' or a wrong password drops the command with a message; any other result
                        ' goes on to write.
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd.WConfig = Nothing
                                MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "写配置失败", False)
                                Exit Sub
                            Case ReadPWResult.密码错误
                                ComCmd.WConfig = Nothing
                                ProgressBar.Visible = False
                                MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub
                            Case Else
                                ' On a write failure WConfig is left set here, but WorkNum 0 sends
                                ' the next call to step 1, which clears it.
                                If WriteConfig() = False Then
                                    MsgboxShow(Info(info_Text.写入数据失败))
                                    RestoreInitPassword()
                                    WorkNum = Nothing
                                    Exit Sub
                                End If
                                ProgressBarShow(-1)
                                MsgboxShow(Info(info_Text.模块配置写入完成))
                                ProgressBarShow(-1)
                                ComCmd.WConfig = Nothing
                        End Select
                    End If
                Case 5
                    '读取校准数据
                    If ComCmd.ReadJZData = Nothing Then
                    Else
                        ' Reads 20 calibration values from 9000 and sets JZCSFlag. ReadJZData is
                        ' not cleared in this step, so the read repeats on every pass through step
                        ' 5 while it stays set.
                        rst = ReadWriteData(ModAddr, 3, 9000, 20, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            Exit Sub
                        End If
                        For i = 0 To 20 - 1
                            JZCSData(i) = InData(i)
                        Next
                        JZCSFlag = True
                    End If
                Case 6
                    '写入校准数据
                    If ComCmd.WriteJZData = 0 Then
                    Else
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd.WriteJZData = Nothing
                                MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Case ReadPWResult.密码错误
                                ComCmd.WriteJZData = Nothing
                                MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Case Else
                                ' WriteJZData is the start address, and each buffer entry goes to
                                ' that address plus its index; entries equal to 65535 are skipped.
                                ' For example, start 9000 with {10, 65535, 30} writes 10 to 9000
                                ' and 30 to 9002.
                                For i = 0 To UBound(JZDataBuf)
                                    If JZDataBuf(i) = 65535 Then

                                    Else
                                        rst = ReadWriteData(ModAddr, 6, ComCmd.WriteJZData + i, JZDataBuf(i), 0, -1, 100)
                                        If rst = False Then
                                            ' The first failed write stops the loop, and the
                                            ' entries written before it remain on the device.
                                            WorkNum = Nothing
                                            ComCmd.WriteJZData = Nothing
                                            Exit Sub
                                        End If
                                    End If
                                Next
                                ComCmd.WriteJZData = Nothing
                        End Select
                    End If

                Case 7
                    '读取历史记录
                    If ComCmd.ReadEventLog = Nothing Then
                    Else
                        ' Both outcomes clear ReadEventLog and hide the progress bar, so a failed
                        ' read is not repeated.
                        Select Case ReadEventlogFV1()
                            Case True
                                ComCmd.ReadEventLog = Nothing
                                ProgressBarShow(-1)
                                MsgboxShow(Info(info_Text.读历史记录成功))
                                ' The open form is refreshed only when it is the event form.
                                If TypeOf fr Is Frm_Event Then
                                    Dim f As Frm_Event = fr
                                    f.UI_ReadLog()
                                End If
                            Case Else 'False
                                ComCmd.ReadEventLog = Nothing
                                ProgressBarShow(-1)
                                MsgboxShow(Info(info_Text.读历史记录失败))
                        End Select
                    End If
                Case 8
                    '清除历史记录
                    If ComCmd.ClrEventLog = Nothing Then
                    Else
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd.ClrEventLog = Nothing
                                MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Case ReadPWResult.密码错误
                                ComCmd.ClrEventLog = Nothing
                                ProgressBar.Visible = False
                                MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Case Else
                                ' The grid on the event form is emptied only after a successful
                                ' clear; ClrEventLog is dropped either way.
                                If ClearEvent() = False Then
                                    MsgboxShow(Info(info_Text.清除历史记录失败))
                                Else
                                    MsgboxShow(Info(info_Text.清除历史记录成功))
                                    If TypeOf fr Is Frm_Event Then
                                        Dim f As Frm_Event = fr
                                        f.ClearDatagridView()
                                    End If
                                End If
                                ComCmd.ClrEventLog = Nothing
                        End Select
                    End If
                Case 9

                    '远程控制
                    If ComCmd.RemoteControl = 0 Then
                        Exit Sub
                    End If
                    ' RemoteContorlFlag picks the write. With 0, a second argument of 5 writes 0
                    ' to 4 plus the command number. With -1, a second argument of 6 writes
                    ' RemoteContorlValue to the command number minus 1. Any other value uses 5
                    ' with &HFF00. For command 2, that targets 6, 1 and 6 respectively.
                    If RemoteContorlFlag = 0 Then
                        rst = ReadWriteData(ModAddr, 5, 5 + ComCmd.RemoteControl - 1, 0, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            Exit Sub
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        rst = ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            Exit Sub
                        End If
                    Else
                        rst = ReadWriteData(ModAddr, 5, 5 + ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            Exit Sub
                        End If
                    End If

                    ' After a successful write the flag returns to 1, so the next command defaults
                    ' to the &HFF00 write unless the caller sets 0 or -1 again. A failed write
                    ' restarts the cycle, and step 1 then clears RemoteControl.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                Case 10
                    '清除点阵汉字库
                    If ComCmd.WriteClearFlash = Nothing Then
                        Exit Sub
                    Else
                        '-------------擦除中文点阵区域
                        ClrFlashZK()
                        ComCmd.WriteClearFlash = Nothing
                        ComCmd.WriteChars = True
                    End If
                Case 11
                    '写入中文点阵数据
                    If ComCmd.WriteChars = Nothing Then
                        Exit Sub
                    Else
                        ' Character patterns are written before the character codes, and then both
                        ' flags are dropped.
                        WriteFlashZK()
                        WriteUcode()
                        ComCmd.WriteChars = Nothing
                        ZK.WriteZiKuFlag = Nothing
                    End If
                Case 12
                    ' Language strings wait while the erase or character write of steps 10 and 11
                    ' is pending, so the string write runs only once that sequence has finished.
                    If ComCmd.WriteClearFlash Then
                    ElseIf ComCmd.WriteChars Then
                    Else
                        If ComCmd.WriteLangString = Nothing Then
                            Exit Sub
                        Else
                            WriteFlashString()
                            ComCmd.WriteLangString = Nothing
                            SetProgressBarValue(-1)
                        End If
                    End If
                Case 13
                    '读取Ucode
                    If ComCmd.ReadUcode = Nothing Then
                    Else
                        ' ReadUcode is cleared before the reads, so a failure does not repeat
                        ' them.
                        ComCmd.ReadUcode = Nothing
                        rst = ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100)
                        If rst = False Then
                            WorkNum = Nothing
                            Exit Sub
                        End If
                        ' A first value above 1000 is taken as an unusable count and only sets
                        ' WStrWordUcodeFlag. Otherwise the total count is raised to at least the
                        ' fixed count before it sizes the second read from 20004.
                        If InData(0) > 1000 Then
                            ZK.WStrWordUcodeFlag = True
                        Else
                            ZK.ZK_Num_FixedHZ = InData(0)
                            ZK.ZK_Num_CountHZ = InData(1)
                            If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                                ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                            End If
                            rst = ReadWriteData(ModAddr, 3, CUShort(20000 + 4), CUShort(ZK.ZK_Num_CountHZ), 0, -1, 100)
                            If rst = False Then
                                WorkNum = Nothing
                                Exit Sub
                            End If
                            ZK.StrWord = ""
                            ZK.StrWordUcode = ""
                            ZK.StrDefaultNum = 0
                            Dim WStrWord As String
                            For i = 0 To ZK.ZK_Num_CountHZ - 1
                                ' Adding 65536 forces a five-digit hex string, and taking four
                                ' characters from the second one keeps leading zeros: 65 becomes
                                ' &H10041, then "10041", then "0041".
                                WStrWord = Mid(Hex(InData(i) + 65536), 2, 4)
                                ZK.StrWordUcode = ZK.StrWordUcode & WStrWord
                                ' Every code is kept in StrWordUcode, but a code of zero is
                                ' neither appended to StrWord nor counted in StrDefaultNum.
                                If ChrW(CInt("&h" & WStrWord)) = "" Or ChrW(CInt("&h" & WStrWord)) = Chr(0) Then
                                Else
                                    ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & WStrWord))
                                    ZK.StrDefaultNum = ZK.StrDefaultNum + 1
                                End If
                            Next
                            debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord, False)
                        End If

                        ComCmd.ReadUcode = Nothing
                    End If
                Case 14
                    If ComCmd.ReadMoreEventLog_Big = Nothing And ComCmd.ReadMoreEventLog_Small = Nothing Then

                        Exit Sub
                    Else
                        If ComCmd.ReadMoreEventLog_Big Then
                        Else
                            If ComCmd.ReadMoreEventLog_Small Then
                            Else
                            End If
                        End If
                    End If
                Case 15
                    If ComCmd.ClrMoreEventLog = Nothing Then
                        Exit Sub
                    Else
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd.ClrMoreEventLog = Nothing
                                MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Case ReadPWResult.密码错误
                                ComCmd.ClrMoreEventLog = Nothing
                                ProgressBar.Visible = False
                                MsgBox(Info(info_Text.密码错误), MsgBoxStyle.Information, Info(info_Text.提示))
                            Case Else
                                ComCmd.ClrMoreEventLog = Nothing
                        End Select

                    End If

                ' Any step past 15, or any value this Select does not list, restarts at 1, and the
                ' next call's increment then makes it 2.
                Case Else
                    WorkNum = 1
            End Select

        Catch ex As Exception
            ' Exceptions are only logged. WorkNum keeps its value, so the next call moves on to
            ' the following step instead of restarting.
            debugPrint(ex.ToString, False)
        End Try
    End Sub
    Public Delegate Sub ReadMoreOverEvent_SmallEventHandler()
    Public Event ReadMoreOverEvent_Small As ReadMoreOverEvent_SmallEventHandler
    '以上为大循环
    '以下为其他函数
    Public Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub

    ''' <summary>
    ''' Reads the 2000 block's module values and, on failure, hides the exit button and returns
    ''' False.
    ''' </summary>
    Public Function ReadMod通讯() As Boolean
        '基本工况信息设置

        If BigConfig_2000.ReadModValue() = False Then
            ExitButtonShow(False)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads the 2000, 2200, 2300 and 2400 blocks in that order and stops at the first failure,
    ''' hiding the progress bar and exit button. Progress rises 15/45/60/75 for a plain read, or
    ''' 5/15/20/25 when WriteConfigNow is set, the same range WriteConfig shows before its writes.
    ''' </summary>
    Public Function ReadModConfig(Optional WriteConfigNow As Boolean = False) As Boolean
        Dim PasswordStarted As Boolean = False
        ProgressBarShow(5)
        If WriteConfigNow Then
            ExitButtonShow(True)
        End If

        '==========2000

        If BigConfig_2000.ReadConfig Then
            ' The password value is taken from entry 1 of the 2000 block right after that block is
            ' read, before any later block can fail.
            tempPassword = BigConfig_2000.ConfigList(1).IndataValue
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

        '==========2200
        If BigConfig_2200.ReadConfig() Then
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

        '==========2300
        If BigConfig_2300.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(60)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        '==========2400
        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(75)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Refreshes only the 2200 and 2300 module values and stops at the first failure. Step 2 calls
    ''' it periodically and ignores the result.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        '==========2200
        If BigConfig_2200.ReadModValue = False Then Return False

        '==========2300
        If BigConfig_2300.ReadModValue = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' The module values of all four blocks are read before any block is written, so a read failure
    ''' returns False without writing anything. The writes then run in the same order and stop at
    ''' the first failure, leaving the earlier blocks written. Step 4 calls this only after the
    ''' password check.
    ''' </summary>
    Public Function WriteConfig() As Boolean

        If BigConfig_2000.ReadModValue Then
            ProgressBarShow(5)
        Else
            Return False
        End If

        '==========2200
        If BigConfig_2200.ReadModValue Then
            ProgressBarShow(15)
        Else
            Return False
        End If

        '==========2300
        If BigConfig_2300.ReadModValue Then
            ProgressBarShow(20)
        Else
            Return False
        End If

        '==========2400
        If BigConfig_2400.ReadModValue Then
            ProgressBarShow(25)
        Else
            Return False
        End If

        '====================================================================
        '=============写入配置

        If BigConfig_2000.WriteConfig(40, 5) Then
        Else
            Return False
        End If

        If BigConfig_2200.WriteConfig(55, 5) Then
        Else
            Return False
        End If

        If BigConfig_2300.WriteConfig(60, 5) Then
        Else
            Return False
        End If

        If BigConfig_2400.WriteConfig(65, 5) Then
        Else
            Return False
        End If

        Return True

    End Function

End Module
