' Drives serial polling of one device as a state machine that does one step per call. Each call to
' Main_BigCycle advances the shared WorkNum and runs one numbered step: either the real-time read,
' or a job that runs only when its ComCmd request flag is set. Before each step, the COM port's
' baud rate, parity and stop bits are set again from their underscore-prefixed settings.
' Configuration reads and writes go section by section through the Define_HBCU100 BigConfig
' objects, via ReadModConfig, ReadMonitorConfig and WriteConfig, and report progress as they go.
' Any failed transfer sets WorkNum to 0, so the next call runs the reset step, which drops most
' pending requests.
Imports System.IO.Ports
Imports NorleNix

Module WorkMain_HBCU100

    ''' <summary>
    ''' Wrap point for ComCmd.times in step 2. With 10, the counter runs 0 through 10 and then
    ''' returns to 0, so it repeats every 11 passes that read monitor data.
    ''' </summary>
    Public interval As UShort = 10
    Public Event ReadMoreOverEvent_Small()
    ''' <summary>
    ''' 这个函数是主体函数
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim i As Integer
        Dim ModConfigChangeFlag As Boolean = False
        Try
            ' Incrementing first means every exit path, including Exit Sub and a caught exception,
            ' leaves the machine pointing at the next step for the following call. Setting WorkNum
            ' to 0 therefore leads to step 1 next time.
            WorkNum += 1

            ' A pending block write jumps straight to step 6 on this call and skips the steps in
            ' between; after step 6 the cycle carries on with 7.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 6
            End If
            ' Port settings are compared and applied before any transfer in this call, so a change
            ' to _BaudRate, _Parity or _StopBits is in force for this step's exchange.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            If COM.StopBits <> _StopBits Then
                COM.StopBits = _StopBits
                debugPrint("切换了_StopBits @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@")
            End If
            Select Case WorkNum
                ' Reset step, reached only after WorkNum was set to 0 or started there. It drops
                ' every request listed here, so jobs queued before a communication failure are not
                ' retried. ReadJZData, ReadEventLog, ClrEventLog, WriteLangString and the other
                ' flags not listed survive the reset.
                Case 1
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
                    ' Com_Refresh is requested only while Com_Err is False.
                    If Com_Err = False Then
                        Com_Refresh = True
                    End If
                Case 2
                    ' A nonzero WriteModaddr is a one-shot request. Its value is sent with
                    ' operation 6 at 2000, addressed to device 0, with TestConnect raised around
                    ' the exchange. WriteModaddr is zeroed whichever way the exchange ends.
                    If WriteModaddr > 0 Then
                        TestConnect = True
                        If (ReadWriteData(0, 6, 2000, WriteModaddr, 0, -1, 100)) Then
                            MsgBox(Info(ParaSet_HBCU100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                        Else
                            ' On failure, WorkNum 0 sends the next call to the reset step, yet
                            ' this call still carries on into the real-time read below.
                            WorkNum = 0
                            WriteModaddr = 0
                            MsgBox(Info(ParaSet_HBCU100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                        End If
                        TestConnect = False
                        WriteModaddr = 0
                    End If

                    If ComCmd.OnCommunicationSet = True Then
                        ReadMod通讯()
                    End If

                    ' Base real-time read of 15 values from 0. A failure abandons the rest of step
                    ' 2 and routes the next call through the reset step.
                    If (ReadWriteData(ModAddr, 3, 0, 15) = False) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    InData.CopyTo(RealTimeByteData, 0)
                    Dim Word1 As UShort
                    Word1 = RealTimeByteData(0)
                    ' 公共故障报警 is set when any of BitByteN positions 1, 2 or 3 of the first value is
                    ' set, and cleared otherwise; it is rewritten on every successful pass.
                    If (BitByteN(Word1, 1) Or BitByteN(Word1, 2) Or BitByteN(Word1, 3)) = True Then
                        公共故障报警 = True
                    Else
                        公共故障报警 = False
                    End If

                    ' Monitor data (89 values from 61) is read only while RMonitorConfig is set,
                    ' and the detailed cell reads below only when RdetailData is also set. Turning
                    ' these flags off shortens each pass.
                    If (ComCmd.RMonitorConfig = True) Then
                        If (ReadWriteData(ModAddr, 3, 61, 89) = False) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        InData.CopyTo(RealTimeData, 0)
                        ' Example with interval 10: times 9 becomes 10, and times 10 becomes 0.
                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)

                        If ComCmd.RdetailData = True Then
                            'cell_blance 均衡信息，包括13个整节电池一个底盘共14 个。2个字节代表一路，前3位（0-2 bit）为底盘，后13位（3-15bit）为电池
                            If (ReadWriteData(ModAddr, 3, 15, 34) = False) Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            ' CopyTo writes all of InData from index 0, so each target array must
                            ' be at least as long as InData. A shorter one throws, and the Catch
                            ' below only logs it, skipping the rest of the step.
                            InData.CopyTo(CellBalance, 0)

                            ''读取电池采集板信息，每组信息：
                            ''MaxCellVoltage，	MinCellVoltage，MaxCellVoltageNum，MinCellVoltageNum,

                            ''最高采集温度，最低采集温度，最高温度序号，最低温度序号	 9个
                            If (ReadWriteData(ModAddr, 3, 500, 500) = False) Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuCellData, 0)

                            ''电池簇温度信息	,读取电池采集板温度信息，每组信息：	最高采集温度，最低采集温度，最高温度序号，最低温度序号	4个
                            If (ReadWriteData(ModAddr, 3, 1000, 500) = False) Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            InData.CopyTo(BmuTempData, 0)


                            ' The extra block of 100 values from 1500 is read only when
                            ' compatibleVersion is 20 or more. For older devices it is skipped and
                            ' BmuConTempData keeps its previous contents.
                            If compatibleVersion >= 20 Then
                                ''电池簇温度信息	,读取电池采集板温度信息，每组信息：	最高采集温度，最低采集温度，最高温度序号，最低温度序号	4个
                                If (ReadWriteData(ModAddr, 3, 1500, 100) = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                InData.CopyTo(BmuConTempData, 0)
                            End If

                        End If
                    End If

                    ' Counts down on each step-2 pass that gets this far. When it reaches 0 or
                    ' below, it is reloaded with 30 and the monitor configuration sections are
                    ' read again, so this happens once every 30 passes. A pass that fails earlier
                    ' does not count.
                    ReadModdataCount = ReadModdataCount - 1
                    If ReadModdataCount <= 0 Then
                        ReadModdataCount = 30
                        ReadMonitorConfig()
                    End If

                Case 3
                    ' Steps 3 to 15 share one pattern: they return at once unless their ComCmd
                    ' request is set, so an idle cycle spends one call per step doing nothing.
                    If ComCmd.RConfig = False Then
                        Exit Sub
                    End If
                    ' The request is cleared before reading, so a failed read is not retried
                    ' automatically.
                    ComCmd.RConfig = False

                    If ReadModConfig() Then
                        ' The names are compared before the display is refreshed. Only a change of
                        ' configuration name raises Ev_ChangeTreeview, and only after the refresh.
                        If ContrConfigName <> ContrMonitorName Then
                            ModConfigChangeFlag = True
                        End If
                        '名称显示
                        SetLabelText(LableModeName, ContrConfigName)
                        ProgressBarShow(100)
                        ' Holds the bar at 100 for 450 ms on this thread before FromRefresh runs
                        ' and the bar is reset with -1.
                        System.Threading.Thread.Sleep(450)
                        ReadValueFlag = True
                        FromRefresh()
                        ProgressBarShow(-1)
                        If ModConfigChangeFlag Then
                            RaiseEvent Ev_ChangeTreeview()
                        End If
                        MsgboxShow(Info(ParaSet_HBCU100.info_Text.读取配置完成))
                    Else
                        ' On a failed read, the password is restored with RestoreInitPassword and
                        ' WorkNum 0 sends the next call to the reset step.
                        RestoreInitPassword()
                        WorkNum = 0
                        MsgBox(Info(ParaSet_HBCU100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                        Exit Sub
                    End If
                Case 4
                    If ComCmd.WConfig = False Then
                        Exit Sub
                    End If
                    ' ReadModulePassword is checked before any write. A communication failure or a
                    ' wrong password clears WConfig and reports without writing; any other result
                    ' goes on to WriteConfig.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_HBCU100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败")
                            Exit Select

                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HBCU100.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Select

                        Case Else
                            ' On a failed write the password is restored and WConfig is left set
                            ' here, but the reset step reached next clears it.
                            If WriteConfig() = False Then
                                MsgboxShow(Info(ParaSet_HBCU100.info_Text.写入数据失败))
                                '如果写入未成功，恢复密码
                                RestoreInitPassword()
                                WorkNum = 0
                                Exit Sub
                            End If
                            ProgressBarShow(-1)
                            MsgboxShow(Info(ParaSet_HBCU100.info_Text.模块配置写入完成))
                            ProgressBarShow(-1)

                            ComCmd.WConfig = False
                    End Select

                Case 5
                    If ComCmd.ReadJZData = False Then
                        Exit Sub
                    End If
                    ' Reads 21 values from 9000 into JZCSData(0..20) and sets JZCSFlag. ReadJZData
                    ' is not cleared in this step or by the reset step, so the read repeats every
                    ' cycle while the flag stays set.
                    If (ReadWriteData(ModAddr, 3, 9000, 21) = False) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To 20
                        JZCSData(i) = InData(i)
                    Next
                    JZCSFlag = True
                Case 6
                    '生成数据
                    If ComCmd.WriteJZData = 0 Then
                        Exit Sub
                    End If
                    ' Same password gate as step 4. On a communication failure or a wrong
                    ' password, the request is dropped and nothing is written.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HBCU100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_HBCU100.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Sub
                        Case Else
                            Dim n1 As Integer = 0
                            ' Each JZDataBuf entry is written on its own, at the low 16 bits of
                            ' WriteJZData plus its index. Entries equal to 65535 are skipped, so
                            ' this loop never writes that value. Example: WriteJZData 9000 and i =
                            ' 4 give 9004.
                            For i = n1 To UBound(JZDataBuf)
                                If JZDataBuf(i) <> 65535 Then

                                    If (ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i))) = False Then
                                        ' The first failed write stops the loop, leaving earlier
                                        ' entries already written, and drops the request.
                                        WorkNum = 0
                                        ComCmd.WriteJZData = 0
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ComCmd.WriteJZData = 0
                    End Select
                Case 7
                    If ComCmd.ReadEventLog = False Then
                        Exit Sub
                    End If
                    Dim ret As Boolean
                    ' compatibleVersion below 20 selects ReadEventlogF, and 20 or above selects
                    ' ReadEventlogFV1. Either way ReadEventLog is cleared, so a failed read is not
                    ' retried.
                    If compatibleVersion < 20 Then
                        ret = Mod_Event.ReadEventlogF()
                    Else
                        ret = Mod_Event.ReadEventlogFV1()
                    End If
                    If ret Then
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(ParaSet_HBCU100.info_Text.读历史记录成功))
                        Dim evF As Frm_Event
                        ' The form's log view is refreshed only when fr currently holds a
                        ' Frm_Event; otherwise only the message is shown.
                        If TypeOf fr Is Frm_Event Then
                            evF = CType(fr, Frm_Event)
                            evF.UI_ReadLog()
                        End If
                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(ParaSet_HBCU100.info_Text.读历史记录失败))
                    End If
                Case 8
                    If ComCmd.ClrEventLog = False Then
                        Exit Sub
                    End If
                    ' Password gate as in step 4. ClearEvent runs only when the check neither
                    ' fails to communicate nor reports a wrong password, and the request is
                    ' cleared on every path.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_HBCU100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Select

                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HBCU100.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Select

                        Case Else
                            If ClearEvent() = False Then
                                MsgboxShow(Info(ParaSet_HBCU100.info_Text.清除历史记录失败))
                            Else
                                MsgboxShow(Info(ParaSet_HBCU100.info_Text.清除历史记录成功))

                                Dim evF As Frm_Event
                                If TypeOf fr Is Frm_Event Then
                                    evF = CType(fr, Frm_Event)
                                    evF.ClearDatagridView()
                                End If
                            End If
                            ComCmd.ClrEventLog = False
                    End Select
                Case 9
                    If ComCmd.RemoteControl = 0 Then
                        Exit Sub
                    End If
                    ' RemoteControl is a 1-based index. Flag 0 sends operation 5 at 4 +
                    ' RemoteControl with 0. Flag -1 sends operation 6 at RemoteControl - 1 with
                    ' RemoteContorlValue. Any other flag sends operation 5 at 4 + RemoteControl
                    ' with &HFF00. Example: RemoteControl 3 with flag 0 targets 7 with value 0.
                    If RemoteContorlFlag = 0 Then
                        If (ReadWriteData(ModAddr, 5, 5 + ComCmd.RemoteControl - 1, 0) = False) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If (ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue) = False) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If (ReadWriteData(ModAddr, 5, 5 + ComCmd.RemoteControl - 1, &HFF00) = False) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    ' The flag is set to 1 after every successful command, so a caller must set
                    ' RemoteContorlFlag each time it wants the 0 or -1 form. On failure nothing is
                    ' reset here, but the reset step clears RemoteControl.
                    RemoteContorlFlag = 1

                    ComCmd.RemoteControl = 0
                Case 10
                    If ComCmd.WriteClearFlash = False Then
                        Exit Sub
                    End If
                    ' After the erase, setting WriteChars hands over to step 11, which the very
                    ' next call services.
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True
                Case 11
                    If ComCmd.WriteChars = False Then
                        Exit Sub
                    End If
                    ' Writes the font data and then the code table, after which both WriteChars
                    ' and ZK.WriteZiKuFlag are cleared.
                    WriteFlashZK()
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                Case 12
                    ' WriteLangString waits while a font erase or write is still pending. The
                    ' reset step does not clear WriteLangString, so the request survives to a
                    ' later cycle.
                    If (ComCmd.WriteClearFlash Or ComCmd.WriteChars) Then
                        Exit Sub
                    End If
                    If ComCmd.WriteLangString = False Then
                        Exit Sub
                    End If
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)
                Case 13
                    If ComCmd.ReadUcode = False Then
                        Exit Sub
                    End If
                    Dim Tempint As Integer
                    Dim TempUshortStr As String
                    ' Cleared before any read, so a failure here is not retried.
                    ComCmd.ReadUcode = False
                    If (ReadWriteData(ModAddr, 3, 20000, 4) = False) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ' A first value above 1000 is taken as no usable table. Only
                    ' ZK.WStrWordUcodeFlag is set, and the ZK counts and strings keep their
                    ' previous values.
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                        Exit Sub
                    End If
                    ZK.ZK_Num_FixedHZ = InData(0)
                    ZK.ZK_Num_CountHZ = InData(1)
                    ' The count is raised to at least the fixed count, and that many values are
                    ' then read from 20004; a count of 0 leaves the strings empty.
                    If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                        ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                    End If
                    If (ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_CountHZ) = False) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ZK.StrWord = ""
                    ZK.StrWordUcode = ""
                    ZK.StrDefaultNum = 0
                    For Tempint = 0 To ZK.ZK_Num_CountHZ - 1
                        ' Adding 65536 makes Hex give five digits, so Mid keeps a zero-padded
                        ' four-digit code; for example, 65 gives Hex 10041 and the code 0041.
                        ' Every code is added to StrWordUcode, while StrWord and StrDefaultNum
                        ' take only codes whose character is not zero.
                        TempUshortStr = Mid(Hex(InData(Tempint) + 65536), 2, 4)
                        ZK.StrWordUcode = ZK.StrWordUcode + TempUshortStr
                        If ChrW("&h" + TempUshortStr) = "" Or ChrW("&h" + TempUshortStr) = ChrW(0) Then
                            Continue For
                        End If
                        ZK.StrWord = ZK.StrWord + ChrW("&h" + TempUshortStr)
                        ZK.StrDefaultNum += 1
                    Next
                    debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord)
                    ComCmd.ReadUcode = False
                Case 14
                    If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then
                        Exit Sub
                    End If
                    If ComCmd.ReadMoreEventLog_Big = True Then

                    End If
                    If ComCmd.ReadMoreEventLog_Small = True Then

                    End If
                Case 15
                    If ComCmd.ClrMoreEventLog = False Then
                        Exit Sub
                    End If
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(ParaSet_HBCU100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Select

                        Case ReadPWResult.密码错误
                            ComCmd.ClrMoreEventLog = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_HBCU100.info_Text.密码错误), MsgBoxStyle.Information, Info(ParaSet_HBCU100.info_Text.提示))
                            Exit Select

                        Case Else
                            ComCmd.ClrMoreEventLog = False
                    End Select
                Case Else
                    ' Reached with WorkNum 16 after step 15, or with any other unlisted value.
                    ' Setting 1 here does not run the reset step, because the next call increments
                    ' to 2 first.
                    WorkNum = 1
            End Select
        Catch ex As Exception
            ' Exceptions are only logged. WorkNum has already advanced, so the next call continues
            ' with the following step.
            debugPrint(ex.ToString)
        End Try
    End Sub

    Public Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub

    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview
    ''' <summary>
    ''' Returns True only when section 2000 is read with ReadModValue. Otherwise it hides the exit
    ''' button and returns the default False.
    ''' </summary>
    Public Function ReadMod通讯() As Boolean
        If Define_HBCU100.BigConfig_2000.ReadModValue = True Then
        Else
            ExitButtonShow(False)
            Exit Function
        End If

        Return True
    End Function

    ''' <summary>
    ''' 读取模块的配置
    ''' </summary>
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean
        Dim ComWarnHaveFlag As Boolean = False

        ' WriteConfigNow switches the progress scale. A read before a write reports 5 to 30,
        ' leaving room for the write, and shows the exit button; a plain read reports 15 to 95.
        ProgressBarShow(5)
        If WriteConfigNow = True Then
            ExitButtonShow(True)
        End If

        ' Sections are read in fixed order, 2000 to 2500, then 3500 when compatibleVersion is 20
        ' or more. The first failure resets the bar with -1, hides the exit button and returns the
        ' default False, leaving later sections unread.
        If Define_HBCU100.BigConfig_2000.ReadConfig = True Then
            If WriteConfigNow = True Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(15)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Exit Function
        End If

        If Define_HBCU100.BigConfig_2100.ReadConfig = True Then
            If WriteConfigNow = True Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Exit Function
        End If
        If Define_HBCU100.BigConfig_2200.ReadConfig = True Then
            If WriteConfigNow = True Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(45)
            End If

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Exit Function
        End If
        If Define_HBCU100.BigConfig_2300.ReadConfig = True Then
            If WriteConfigNow = True Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(60)
            End If

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Exit Function
        End If
        If Define_HBCU100.BigConfig_2400.ReadConfig = True Then
            If WriteConfigNow = True Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(75)
            End If

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Exit Function
        End If
        If Define_HBCU100.BigConfig_2500.ReadConfig = True Then
            If WriteConfigNow = True Then
                ProgressBarShow(28)
            Else
                ProgressBarShow(92)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Exit Function
        End If

        If compatibleVersion >= 20 Then
            If Define_HBCU100.BigConfig_3500.ReadConfig = True Then
                If WriteConfigNow = True Then
                    ProgressBarShow(30)
                Else
                    ProgressBarShow(95)
                End If
            Else
                ProgressBarShow(-1)
                ExitButtonShow(False)
                Exit Function
            End If
        End If

        Return True
    End Function


    ''' <summary>
    ''' Reads only sections 2000 and 2300 with ReadModValue and stops at the first failure. It shows
    ''' no progress, since step 2 calls it every 30 passes.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        If Define_HBCU100.BigConfig_2000.ReadModValue = False Then
            Return False
        End If


        If Define_HBCU100.BigConfig_2300.ReadModValue = False Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Reads every section back from the device first, with progress 5 to 35, and writes only if
    ''' all reads succeed. Writes then go in the same order, with progress 40 to 75. A write failure
    ''' returns False at once, so earlier sections stay written and later ones are untouched.
    ''' </summary>
    Public Function WriteConfig() As Boolean

        If Define_HBCU100.BigConfig_2000.ReadModValue = True Then
            ProgressBarShow(5)
        Else
            Return False
        End If

        If Define_HBCU100.BigConfig_2100.ReadModValue = True Then
            ProgressBarShow(10)
        Else
            Return False
        End If

        If Define_HBCU100.BigConfig_2200.ReadModValue = True Then
            ProgressBarShow(15)
        Else
            Return False
        End If

        If Define_HBCU100.BigConfig_2300.ReadModValue = True Then
            ProgressBarShow(20)
        Else
            Return False
        End If

        If Define_HBCU100.BigConfig_2400.ReadModValue = True Then
            ProgressBarShow(25)
        Else
            Return False
        End If

        If Define_HBCU100.BigConfig_2500.ReadModValue = True Then
            ProgressBarShow(30)
        Else
            Return False
        End If

        ' Section 3500 is read here and written below only when compatibleVersion is 20 or more,
        ' matching ReadModConfig.
        If compatibleVersion >= 20 Then
            If Define_HBCU100.BigConfig_3500.ReadModValue = True Then
                ProgressBarShow(35)
            Else
                Return False
            End If
        End If

        If Define_HBCU100.BigConfig_2000.WriteConfig(40, 5) = False Then
            Return False
        End If

        If Define_HBCU100.BigConfig_2100.WriteConfig(50, 5) = False Then
            Return False
        End If

        If Define_HBCU100.BigConfig_2200.WriteConfig(55, 5) = False Then
            Return False
        End If

        If Define_HBCU100.BigConfig_2300.WriteConfig(60, 5) = False Then
            Return False
        End If

        If Define_HBCU100.BigConfig_2400.WriteConfig(65, 5) = False Then
            Return False
        End If

        If Define_HBCU100.BigConfig_2500.WriteConfig(70, 5) = False Then
            Return False
        End If


        If compatibleVersion >= 20 Then
            If Define_HBCU100.BigConfig_3500.WriteConfig(75, 5) = False Then
                Return False
            End If
        End If

        Return True
    End Function

End Module
