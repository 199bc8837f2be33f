' Runs a polling state machine for a device on a serial port. Each call to Main_BigCycle advances
' WorkNum by one and runs that step. Step 2 polls status and live data on every pass. The other
' steps act only when their ComCmd flag is set, and they usually clear it. A failed transfer sets
' WorkNum to 0, so the next call lands on step 1, which drops every pending command.
' ReadModConfig, WriteConfig and ReadMonitorConfig walk the BigConfig_ blocks in a fixed order and
' stop at the first failure.
Imports System.Threading
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports HBCU200.Define_HBCU200

Module WorkMain_HBCU200
    ''' <summary>
    ''' Upper bound for ComCmd.times in the monitor branch of step 2; the counter runs 0..interval
    ''' and then wraps, giving 11 values with the default of 10.
    ''' </summary>
    Public interval As UShort = 10
    Public Delegate Sub ReadMoreOverEvent_SmallEventHandler()
    Public Event ReadMoreOverEvent_Small As ReadMoreOverEvent_SmallEventHandler
    ''' <summary>
    ''' One pass of the state machine, meant to be called repeatedly. The increment comes first, so
    ''' WorkNum always names the step run in this pass. A step that sets WorkNum to 0 sends the next
    ''' pass to step 1. A step that sets it to 1 sends the next pass to step 2.
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim vContrConfigNameChged As Boolean = False
        Try
            WorkNum += 1
            ' A pending WriteJZData jumps the sweep straight to step 6 on this pass, whatever step
            ' was due. When step 6 finishes, the next pass continues at step 7.
            If ComCmd.WriteJZData > 0 Then WorkNum = 6

            ' Port settings are compared with the _BaudRate, _Parity and _StopBits values on every
            ' pass, so a change takes effect before the next transfer. A property is written only
            ' when it differs.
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
            '
            Select Case WorkNum
                Case 1
                    ' Step 1 is reached only with WorkNum at 0, meaning at start-up or after a
                    ' failed transfer. It discards every queued command, stops real-time reading
                    ' and hides the progress bar and exit button, so nothing resumes half-done
                    ' after an error.
                    If ComCmd.RConfig Or ComCmd.WConfig _
                    Or ComCmd.WriteClearFlash Or ComCmd.WriteChars _
                    Or ComCmd.ReadUcode Or ComCmd.WriteJZData > 0 _
                    Or ComCmd.RemoteControl > 0 _
                    Then
                        ComCmd.RConfig = False
                        ComCmd.WConfig = False
                        ComCmd.WriteClearFlash = False
                        ComCmd.WriteChars = False
                        ComCmd.ReadUcode = False
                        ComCmd.WriteJZData = 0
                        ComCmd.RemoteControl = 0
                        ComCmd.RData = 0
                        RealTimeDataFlag = False
                        ProgressBarShow(-1)
                        ExitButtonShow(False)
                    End If

                    ' Com_Refresh is raised only while no communication error is flagged.
                    If Com_Err = False Then
                        Com_Refresh = True
                    End If
                Case 2
                    ' A pending address change is written to register &H7D0 through unit address
                    ' 0, not ModAddr. If the write fails, WorkNum is reset, but this pass still
                    ' goes on to the status read below.
                    If WriteModaddr > 0 Then
                        TestConnect = True
                        If ReadWriteData(0, 6, &H7D0, WriteModaddr, 0, -1, 100) = False Then
                            WorkNum = 0
                            WriteModaddr = 0
                            MsgBox(Info(ParaSet_HBCU200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        Else
                            MsgBox(Info(ParaSet_HBCU200.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        End If
                        TestConnect = False
                        WriteModaddr = 0
                    End If
                    ' The Boolean result of ReadMod通讯 is not checked here.
                    If ComCmd.OnCommunicationSet Then ReadMod通讯()
                    ' Reads 15 words from register 0 into RealTimeByteData. 公共故障报警 becomes True
                    ' when the first word has any of BitByteN positions 1, 2 or 3 set.
                    If Not ReadWriteData(ModAddr, 3, 0, &HF, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    InData.CopyTo(RealTimeByteData, 0)
                    Dim byvalue As UInt16 = RealTimeByteData(0)
                    If BitByteN(byvalue, 1) Or BitByteN(byvalue, 2) Or BitByteN(byvalue, 3) Then
                        公共故障报警 = True
                    Else
                        公共故障报警 = False
                    End If
                    '
                    '读模拟输入后的状态采集Values 收到才继续向下执行
                    If RealTimeDataFlag Then
                        ' RealTimeData(0) holds register 61, so RealTimeData(68..82) are registers
                        ' 129..143. Those 15 words give the sizes of the cell-voltage and
                        ' temperature reads that follow.
                        If ReadWriteData(ModAddr, 3, 61, 89, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        InData.CopyTo(RealTimeData, 0)
                        Dim ReadCDVoltageCount As UInt16 = 0
                        Dim ReadTempCount As UInt16 = 0
                        ' In each word, the high byte adds to the voltage count and the low byte
                        ' adds to the temperature count. Example: &H1004 and &H0802 give 16+8=24
                        ' voltages and 4+2=6 temperatures. Both counts are then capped at
                        ' ReadVTMaxCount.
                        For i As Integer = 0 To 14
                            ReadCDVoltageCount += (RealTimeData(68 + i) And &HFF00) >> 8
                            ReadTempCount += RealTimeData(68 + i) And &HFF
                        Next i
                        If ReadCDVoltageCount > ReadVTMaxCount Then ReadCDVoltageCount = ReadVTMaxCount
                        If ReadTempCount > ReadVTMaxCount Then ReadTempCount = ReadVTMaxCount
                        '=============读取单体电压
                        If ReadCDVoltageCount > 0 Then
                            ' The cell block starts at 500 and the temperature block at 1000, each
                            ' read only for the counted length. A zero count skips its read and
                            ' leaves the old array contents in place.
                            If ReadWriteData(ModAddr, 3, 500, ReadCDVoltageCount, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuCellData, 0)
                        End If
                        '=============读取电池温度
                        If ReadTempCount > 0 Then
                            If ReadWriteData(ModAddr, 3, 1000, ReadTempCount, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuTempData, 0)
                        End If
                        '=============读取触摸板温度
                        If ReadWriteData(ModAddr, 3, 1500, 100, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        InData.CopyTo(BmuConTempData, 0)

                        ' Setting WorkNum to 1 makes the next pass run step 2 again. While
                        ' RealTimeDataFlag stays set, steps 3 and later never run; only a
                        ' WriteJZData request, forced at the top, gets through.
                        RealTimeDataFirstOkFlag = True
                        WorkNum = 1

                    ElseIf ComCmd.RMonitorConfig Then
                        '首次进入监控界面
                        If ReadWriteData(ModAddr, 3, 61, 89, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        InData.CopyTo(RealTimeData, 0)

                        ' Example: with interval 10, the sequence is 0,1,…,10,0,1… IIf evaluates
                        ' both branches, which is harmless here.
                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                        If ComCmd.RdetailData = True Then
                            ' The detail read starts at &HF, right after the 15 status words read
                            ' above. Unlike the real-time branch, it fetches the full 500 cell and
                            ' 500 temperature words, whatever the counts are.
                            If ReadWriteData(ModAddr, 3, &HF, 34, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(CellBalance, 0)

                            If ReadWriteData(ModAddr, 3, 500, 500, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuCellData, 0)

                            If ReadWriteData(ModAddr, 3, 1000, 500, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuTempData, 0)

                            If ReadWriteData(ModAddr, 3, 1500, 100, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuConTempData, 0)
                        End If
                    End If
                    ' Every 30th pass through step 2 also refreshes blocks 2000 and 2300 through
                    ' ReadMonitorConfig. Its result does not change WorkNum.
                    ReadModdataCount -= 1
                    If ReadModdataCount <= 0 Then
                        ReadModdataCount = 30
                        ReadMonitorConfig()
                    End If
                Case 3
                    ' The flag is cleared before the read, so a failed read is not retried.
                    ' Ev_ChangeTreeview is raised only after the form refresh, and only when the
                    ' name read back differs from ContrMonitorName.
                    If ComCmd.RConfig Then
                        ComCmd.RConfig = False
                        If ReadModConfig(False) Then
                            If ContrConfigName <> ContrMonitorName Then vContrConfigNameChged = True
                            SetLabelText(LableModeName, ContrConfigName)

                            ProgressBarShow(100)
                            Thread.Sleep(450)
                            ReadValueFlag = True
                            FromRefresh()
                            ProgressBarShow(-1)
                            If vContrConfigNameChged Then
                                RaiseEvent Ev_ChangeTreeview()
                            End If
                            MsgboxShow(Info(ParaSet_HBCU200.info_Text.读取配置完成))
                        Else
                            ' After a failed read, the password is restored and the sweep restarts
                            ' at step 1.
                            RestoreInitPassword()
                            WorkNum = 0
                            MsgBox(Info(ParaSet_HBCU200.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        End If
                    End If
                Case 4
                    If ComCmd.WConfig Then
                        ' Writing needs the module password check first. On 通讯失败 or 密码错误 only the
                        ' flag is cleared and WorkNum is kept. A failed WriteConfig also restores
                        ' the password and restarts the sweep.
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd.WConfig = False
                                MsgBox(Info(ParaSet_HBCU200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败", False)
                            Case ReadPWResult.密码错误
                                ComCmd.WConfig = False
                                ProgressBar.Visible = False
                                MsgBox(Info(ParaSet_HBCU200.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                            Case Else
                                If Not WriteConfig() Then
                                    MsgboxShow(Info(ParaSet_HBCU200.info_Text.写入数据失败))
                                    RestoreInitPassword()
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                ProgressBarShow(-1)
                                MsgboxShow(Info(ParaSet_HBCU200.info_Text.模块配置写入完成))
                                ProgressBarShow(-1)
                                ComCmd.WConfig = False
                        End Select
                    End If
                Case 5
                    If ComCmd.ReadJZData Then
                        ' Reads 21 (&H15) words from &H2328 into JZCSData(0..20). ReadJZData is
                        ' not cleared in this step, so the read repeats on each sweep while it
                        ' stays set.
                        If Not ReadWriteData(ModAddr, 3, &H2328, &H15, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        Dim i As Integer
                        For i = 0 To &H14
                            JZCSData(i) = InData(i)
                        Next i
                        JZCSFlag = True

                    End If

                Case 6
                    If ComCmd.WriteJZData = 0 Then
                        Exit Sub
                    End If
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HBCU200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HBCU200.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        Case Else
                            Dim i As Integer
                            ' Entries equal to 65535 are skipped. Each other entry goes to the
                            ' start address (the low 16 bits of WriteJZData) plus its index.
                            ' Example: WriteJZData=&H2328 and JZDataBuf={5,65535,7} write 5 to
                            ' &H2328 and 7 to &H232A. The first failed write abandons the rest.
                            For i = 0 To UBound(JZDataBuf)
                                If JZDataBuf(i) <> 65535 Then
                                    If ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF&) + i, JZDataBuf(i), 0, -1, 100) = False Then
                                        WorkNum = 0
                                        ComCmd.WriteJZData = 0
                                        Exit Sub
                                    End If
                                End If
                            Next i
                            ComCmd.WriteJZData = 0
                    End Select
                Case 7
                    ' Read EventLog data
                    If ComCmd.ReadEventLog = False Then
                        Exit Sub
                    End If
                    ' Success or failure, the flag is cleared and the progress bar hidden, so a
                    ' failed log read is not retried automatically. The open form is refreshed
                    ' only if it is a Frm_Event.
                    Dim IsReadOk As Boolean = ReadEventlogFV1()
                    If IsReadOk Then
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(ParaSet_HBCU200.info_Text.读历史记录成功))
                        If TypeOf fr Is Frm_Event Then
                            Dim fr_event As Frm_Event = CType(fr, Frm_Event)
                            fr_event.UI_ReadLog()
                        End If
                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(ParaSet_HBCU200.info_Text.读历史记录失败))
                    End If
                Case 8
                    ' Clear EventLog data
                    If ComCmd.ClrEventLog = False Then
                        Exit Sub
                    End If
                    ' The log is cleared only after the password check passes. The event grid is
                    ' emptied only when ClearEvent succeeds and the current form is Frm_Event.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_HBCU200.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBarShow(-1)
                            MsgBox(Info(ParaSet_HBCU200.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))
                        Case Else
                            If Not ClearEvent() Then
                                MsgboxShow(Info(ParaSet_HBCU200.info_Text.清除历史记录失败))
                            Else
                                MsgboxShow(Info(ParaSet_HBCU200.info_Text.清除历史记录成功))
                                If TypeOf fr Is Frm_Event Then
                                    Dim fromEvent As Frm_Event = CType(fr, Frm_Event)
                                    fromEvent.ClearDatagridView()
                                End If
                            End If
                            ComCmd.ClrEventLog = False
                    End Select
                Case 9
                    If ComCmd.RemoteControl = 0 Then
                        Exit Sub
                    End If
                    ' RemoteContorlFlag picks the command. With 0, operation 5 sends 0 to address
                    ' 4+RemoteControl. With -1, operation 6 writes RemoteContorlValue to
                    ' RemoteControl-1. With any other value, operation 5 sends &HFF00 to
                    ' 4+RemoteControl. Example: RemoteControl=3 with flag 0 targets address 7.
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, 5 + ComCmd.RemoteControl - 1, 0, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, 5 + ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    ' The flag is reset to 1 after each command, so the next command uses the
                    ' &HFF00 form unless the caller sets the flag first.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                Case 10
                    ' Clearing the flash sets WriteChars, so step 11, later in the same sweep,
                    ' writes the character data without a separate request.
                    If Not ComCmd.WriteClearFlash Then Exit Sub
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True
                Case 11
                    If Not ComCmd.WriteChars Then
                        Exit Sub
                    End If
                    WriteFlashZK()
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                Case 12
                    ' Write user defined string.
                    If ComCmd.WriteClearFlash Then Exit Sub
                    If ComCmd.WriteChars Then Exit Sub
                    If Not ComCmd.WriteLangString Then Exit Sub
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)
                Case 13
                    If Not ComCmd.ReadUcode Then Exit Sub
                    ComCmd.ReadUcode = False
                    ' Reads four header words at 20000. A first word above 1000 is taken as
                    ' invalid: WStrWordUcodeFlag is set and no table is read.
                    If Not ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                        Exit Sub
                    End If

                    ZK.ZK_Num_FixedHZ = InData(0)
                    ZK.ZK_Num_CountHZ = InData(1)
                    ' The count is raised to at least the fixed number, so the table read from
                    ' 20004 always covers the fixed entries.
                    If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                        ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                    End If
                    If Not ReadWriteData(ModAddr, 3, 20000 + 4, ZK.ZK_Num_CountHZ, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    Dim [cStr] As String
                    ZK.StrWord = ""
                    ZK.StrWordUcode = ""
                    ZK.StrDefaultNum = 0
                    ' Each word becomes four hex digits: adding 65536 forces a fifth digit, which
                    ' Mid drops, keeping leading zeros. Example: &H41 gives 65601, hex "10041",
                    ' then "0041". Every code is appended to StrWordUcode, but zero codes are left
                    ' out of StrWord and StrDefaultNum.
                    For i As Integer = 0 To ZK.ZK_Num_CountHZ - 1
                        [cStr] = Mid(Hex(InData(i) + 65536), 2, 4)
                        ZK.StrWordUcode = ZK.StrWordUcode & [cStr]
                        If ChrW(CInt("&h" & [cStr])) = "" Or ChrW(CInt("&h" & [cStr])) = Chr(0) Then
                        Else
                            ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & [cStr]))
                            ZK.StrDefaultNum = ZK.StrDefaultNum + 1
                        End If
                    Next

                    debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord, False)
                    ComCmd.ReadUcode = False
                Case 14
                    '读一组事件日志
                    If (ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False) Then
                        Exit Sub
                    End If

                    If ComCmd.ReadMoreEventLog_Big Then
                    End If

                    If ComCmd.ReadMoreEventLog_Small Then
                        Exit Sub
                    End If

                Case 15

                    ' Only the password check touches the device here. Every outcome clears
                    ' ClrMoreEventLog.
                    If ComCmd.ClrMoreEventLog = False Then
                        Exit Sub
                    End If
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(ParaSet_HBCU200.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))

                        Case ReadPWResult.密码错误
                            ComCmd.ClrMoreEventLog = False
                            ProgressBarShow(-1)
                            MsgBox(Info(ParaSet_HBCU200.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU200.info_Text.提示))

                        Case Else
                            ComCmd.ClrMoreEventLog = False
                    End Select
                Case Else
                    ' Past the last step, WorkNum becomes 1. Because the next pass increments
                    ' first, a normal wrap resumes at step 2 and skips the command-discarding step
                    ' 1.
                    WorkNum = 1
            End Select

        Catch ex As Exception
            ' An exception is only logged. WorkNum keeps its value, so the next pass moves on to
            ' the following step rather than restarting.
            debugPrint(ex.ToString, False)
        End Try
    End Sub
    Public Sub SetProgressBarValue(Optional ByVal value As Integer = -1)
        ProgressBarShow(value)
    End Sub
    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview
    ''' <summary>
    ''' Refreshes block 2000 and returns whether that succeeded. On failure it also hides the exit
    ''' button.
    ''' </summary>
    Public Function ReadMod通讯() As Boolean
        If BigConfig_2000.ReadModValue() = True Then
        Else
            ExitButtonShow(False)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads blocks 2000, 2100, 2200, 2300, 2400, 2500 and 3500 in order, and 4500 only when
    ''' compatibleVersion is at least 19. With WriteConfigNow, progress stays within 5..30 and the
    ''' exit button is shown; otherwise progress climbs to 98. The first failing block hides the
    ''' progress bar and exit button and returns False without reading further.
    ''' </summary>
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        Dim bl_ReadConfigSucc As Boolean = False

        ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)
        '#1 2000
        If BigConfig_2000.ReadConfig() = True Then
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
        '#2 2100
        If BigConfig_2100.ReadConfig() = True Then
            If WriteConfigNow Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        '
        '#3 2200
        If BigConfig_2200.ReadConfig() = True Then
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
        '
        '#4 2300
        If BigConfig_2300.ReadConfig() = True Then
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
        '
        '#5 2400
        If BigConfig_2400.ReadConfig() = True Then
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
        '
        '#6 2500
        If BigConfig_2500.ReadConfig() = True Then
            If WriteConfigNow Then
                ProgressBarShow(28)
            Else
                ProgressBarShow(92)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        '
        '#7 3500
        If BigConfig_3500.ReadConfig() = True Then
            If WriteConfigNow Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(95)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        '
        '#8 4500
        If compatibleVersion >= 19 Then
            If BigConfig_4500.ReadConfig() = True Then
                If WriteConfigNow Then
                    ProgressBarShow(30)
                Else
                    ProgressBarShow(98)
                End If
            Else
                ProgressBarShow(-1)
                ExitButtonShow(False)
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Refreshes only blocks 2000 and 2300, stopping at the first failure. Step 2 calls it every 30
    ''' passes.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        '#1
        If BigConfig_2000.ReadModValue() = False Then Return False
        If BigConfig_2300.ReadModValue() = False Then Return False
        Return True
    End Function
    ''' <summary>
    ''' First re-reads every block from the device, moving progress from 5 to 36. Then it writes the
    ''' blocks back in the same order, with progress arguments 40 to 80. Any failure returns False
    ''' at once, so later blocks are neither read nor written.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        '#1
        If BigConfig_2000.ReadModValue() Then
            ProgressBarShow(5)
        Else
            Return False
        End If
        '#2
        If BigConfig_2100.ReadModValue() Then
            ProgressBarShow(10)
        Else
            Return False
        End If
        '#3
        If BigConfig_2200.ReadModValue() Then
            ProgressBarShow(15)
        Else
            Return False
        End If
        '#4
        If BigConfig_2300.ReadModValue() Then
            ProgressBarShow(20)
        Else
            Return False
        End If
        '#5
        If BigConfig_2400.ReadModValue() Then
            ProgressBarShow(25)
        Else
            Return False
        End If
        '#6
        If BigConfig_2500.ReadModValue() Then
            ProgressBarShow(30)
        Else
            Return False
        End If
        If BigConfig_3500.ReadModValue() Then
            ProgressBarShow(33)
        Else
            Return False
        End If

        ' Block 4500 is included only when RealTimeData(46) is at least 19. With the read from
        ' register 61, that index is register 107. This test is separate from the
        ' compatibleVersion check used in ReadModConfig.
        If RealTimeData(46) >= 19 Then
            If BigConfig_4500.ReadModValue() Then
                ProgressBarShow(36)
            Else
                Return False
            End If
        End If

        '#1
        If BigConfig_2000.WriteConfig(40, 5) = False Then Return False
        '#2
        If BigConfig_2100.WriteConfig(50, 5) = False Then Return False
        '
        If BigConfig_2200.WriteConfig(55, 5) = False Then Return False
        '#3
        If BigConfig_2300.WriteConfig(60, 5) = False Then Return False
        '#4
        If BigConfig_2400.WriteConfig(65, 5) = False Then Return False
        '#5
        If BigConfig_2500.WriteConfig(70, 5) = False Then Return False
        '
        If BigConfig_3500.WriteConfig(75, 5) = False Then Return False
        If RealTimeData(46) >= 19 Then
            If BigConfig_4500.WriteConfig(80, 5) = False Then Return False
        End If
        Return True
    End Function

End Module
