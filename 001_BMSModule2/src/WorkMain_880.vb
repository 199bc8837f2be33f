' Runs the communication state machine that a caller drives by calling Main_BigCycle repeatedly:
' each call advances WorkNum by one and performs only the step for that number. Steps 2 to 15 poll
' the device, or carry out a request the UI has posted as a flag or value in ComCmd, then clear
' that request. The steps use ReadWriteData for device transfers and read results back from the
' shared InData buffer. ReadModConfig, ReadMonitorConfig and WriteConfig walk the BigConfig_*
' blocks in a fixed order, and the first failure stops the walk. A failing step sets WorkNum to 0,
' so the next call lands in step 1, which drops most pending requests.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module WorkMain_880

    ''' <summary>
    ''' Wrap point for ComCmd.times in step 2. With 10, the counter runs 0..10, so the periodic
    ''' monitor read happens on one pass out of every 11.
    ''' </summary>
    Public interval As UInt16 = 10



    ''' <summary>
    ''' Raised by step 14 only after ReadMoreEventlog_Small succeeds and its success message has
    ''' been shown.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
    ''' <summary>
    ''' One call performs one step. When WorkNum reaches 16, Case Else sets it to 1, and the next
    ''' call increments it to 2, so a full round visits steps 2 to 15 plus one idle call. Step 1
    ''' only runs when WorkNum was 0, either at start or after a step failed. Any exception is
    ''' logged and WorkNum keeps its value, so the next call simply moves to the following step.
    ''' </summary>
    Sub Main_BigCycle()


        Dim configNum As Integer
        Dim flagChangename As Boolean = False
        Try

            ' Increment first, so a step that sets WorkNum to N causes step N+1 to run on the next
            ' call. For example, 12 leads to 13, and 0 leads to 1.
            WorkNum += 1


            ' A pending calibration write takes priority: WorkNum is forced to 6 after the
            ' increment, so step 6 runs in this same call, and the round continues from 7 on the
            ' next call.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 6
            End If

            ' Port settings are copied from _BaudRate and _Parity before any transfer in this
            ' call, so a settings change takes effect within one step.
            If Com.BaudRate <> _BaudRate Then
                Com.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If Com.Parity <> _Parity Then
                Com.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If


            Select Case WorkNum
                ' Recovery step. It clears the config, flash, calibration, remote-control and data
                ' requests, and re-requests the character table through ReadUcode. It then resets
                ' the progress bar and exit button. The event-log requests (ReadEventLog,
                ' ClrEventLog, ReadMoreEventLog_*, ClrMoreEventLog) are not cleared here.
                Case 1
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = False
                    ComCmd.ReadUcode = True
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    ComCmd.RData = 0


                    ProgressBarShow(-1)
                    ExitButtonShow(False)
                    If Com_Err = False Then
                        Com_Refresh = True
                    End If
                    Exit Select

                Case 2
                    ' Pending address change, allowed for OperatePower 1, 3, 4 or 5. The new
                    ' address is written with device argument 0 into Addr_Config_3400 + 1. On
                    ' success, WriteModaddr is cleared and WorkNum becomes 0, so the next call
                    ' runs step 1. On failure, WriteModaddr stays set and is retried on the next
                    ' pass.
                    If WriteModaddr > 0 AndAlso (OperatePower = &H1 Or OperatePower = &H3 Or OperatePower = &H4 Or OperatePower = &H5) Then
                        TestConnect = True
                        If ReadWriteData(0, 6, Addr_Config_3400 + 1, WriteModaddr, 0, -1, 100) Then
                            WorkNum = 0
                            WriteModaddr = 0
                            TestConnect = False
                        End If
                        Threading.Thread.Sleep(50)
                    End If


                    ' Every round reads 13 values from Addr_JianKong. This is the step that
                    ' detects a lost connection, because a failure sends the machine to step 1.
                    If Not ReadWriteData(ModAddr, 3, Addr_JianKong, 13, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Select
                    End If
                    ' Array.CopyTo throws if RealTimeByteData is shorter than InData, and the
                    ' outer Catch then logs the exception.
                    InData.CopyTo(RealTimeByteData, 0)
                    ' BitByteN is tested at positions 2 and 1 of the first value, and the results
                    ' set the two alarm flags below.
                    Dim dd As UInt16 = RealTimeByteData(0)
                    Dim NN As UInt16 = 2
                    If BitByteN(dd, NN) = True Then
                        公共故障报警 = True
                    Else
                        公共故障报警 = False
                    End If

                    dd = RealTimeByteData(0)
                    NN = 1
                    If BitByteN(dd, NN) = True Then
                        公共警告报警 = True
                    Else
                        公共警告报警 = False
                    End If
                    ' The 160-value monitor block is only read while RMonitorConfig is set.
                    ' Decoding it through ReadMonitorConfig is throttled by ComCmd.times unless
                    ' OnCommunicationSet is true.
                    If ComCmd.RMonitorConfig = True Then
                        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, 160, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Select
                        End If
                        InData.CopyTo(RealTimeData, 0)
                        If ComCmd.OnCommunicationSet = True Then
                            ReadMonitorConfig()
                        Else
                            ' The check happens before the counter update. With times = 0 the read
                            ' runs and times becomes 1, and with times = 10 no read runs and times
                            ' resets to 0, so the read repeats every 11th pass.
                            If ComCmd.times <= 0 Then
                                ReadMonitorConfig()
                            End If

                        End If

                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                    End If

                    Exit Select

                Case 3
                    ' RConfig stays set until this step consumes it.
                    If Not ComCmd.RConfig Then
                        Exit Select
                    Else
                        ' The character table must be loaded first. Jumping to 12 makes step 13
                        ' run next, and RConfig is left set, so the read is retried in the next
                        ' round.
                        If ZK.StrWord = "" Then
                            debugPrint("##############################还没读取字库呢,开始读取", False)
                            ComCmd.ReadUcode = True
                            WorkNum = 12
                            Exit Select
                        End If
                        ' Cleared before reading, so a failed read is not retried automatically.
                        ' The failure path also goes through step 1, which clears RConfig anyway.
                        ComCmd.RConfig = False
                        If ReadModConfig(False) Then
                            Config_string_Conversion_B()
                            ' The tree view event is raised only when the config name differs from
                            ' the monitor name, and only after the UI has been refreshed.
                            If ContrConfigName <> ContrMonitorName Then
                                flagChangename = True
                            End If
                            SetLabelText(LableModeName, ContrConfigName)
                            ProgressBarShow(100)
                            Threading.Thread.Sleep(450)
                            ReadValueFlag = True
                            FromRefresh()
                            ProgressBarShow(-1)
                            If flagChangename = True Then RaiseEvent Ev_ChangeTreeview()
                            MsgboxShow(Info(info_Text.读取配置完成))
                        Else
                            WorkNum = 0
                            Exit Select
                        End If
                        Exit Select
                    End If

                Case 4
                    ' The write is only allowed for OperatePower 1, 2, 4 or 5. Without permission,
                    ' WConfig is cleared silently with no message.
                    If Not ComCmd.WConfig Then
                        Exit Select
                    Else
                        If ZK.StrWord = "" Then
                            debugPrint("##############################还没读取字库呢,开始读取", False)
                            ComCmd.ReadUcode = True
                            WorkNum = 12
                            Exit Select
                        End If

                        If OperatePower = &H1 Or OperatePower = &H2 Or OperatePower = &H4 Or OperatePower = &H5 Then
                            ZK.WriteNewChinese = False
                            Config_string_Conversion_A()

                            ' If the conversion reports new characters, the flash must be
                            ' rewritten first. WConfig stays set, step 10 clears the flash and
                            ' step 11 writes it, and this step runs again in the next round.
                            If ZK.WriteNewChinese Then
                                ComCmd.WriteClearFlash = True
                                Exit Select
                            End If

                            ' On a failed write, WorkNum becomes 0, and step 1 then clears
                            ' WConfig, so the write is not repeated.
                            If WriteConfig() = False Then
                                MsgboxShow(Info(info_Text.写入数据失败))
                                WorkNum = 0
                                Exit Select
                            End If
                            ' The picture is only written after the config has been written
                            ' successfully. Its flag is cleared before the attempt.
                            If ComCmd.WritePicture Then
                                ComCmd.WritePicture = False
                                If WritePicture() = False Then
                                    MsgboxShow(Info(info_Text.写入数据失败))
                                    WorkNum = 0
                                    Exit Select
                                End If
                            End If
                            MsgboxShow(Info(info_Text.模块配置写入完成))
                        End If
                        ProgressBarShow(-1)
                        ComCmd.WConfig = False
                        Exit Select
                    End If

                Case 5
                    ' ReadJZData is not cleared here, so the 31 values are re-read every round
                    ' while it stays set.
                    If Not ComCmd.ReadJZData Then
                        Exit Select
                    End If

                    If Not ReadWriteData(ModAddr, 3, Addr_Adjust_9000, &H1F, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Select
                    Else
                        ' Indices 0 to &H1E copy all 31 values requested by the &H1F count.
                        For configNum = 0 To &H1E
                            JZCSData(configNum) = InData(configNum)
                        Next
                        JZCSFlag = True
                    End If
                    Exit Select

                Case 6
                    If ComCmd.WriteJZData = 0 Then
                        Exit Select
                    End If

                    If OperatePower = &H1 Or OperatePower = &H3 Or OperatePower = &H4 Or OperatePower = &H5 Then
                        ' Entries equal to &HFFFF are skipped. Each other entry is written to
                        ' (WriteJZData And &HFFFF) + index. For example, WriteJZData = &H9000 with
                        ' JZDataBuf = {5, &HFFFF, 7} writes 5 to &H9000 and 7 to &H9002.
                        For configNum = 0 To UBound(JZDataBuf)
                            If JZDataBuf(configNum) <> &HFFFF Then
                                If Not ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF) + configNum, JZDataBuf(configNum), 0, -1, 100) Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Select
                                End If
                            End If
                        Next

                    Else
                        ' Without permission, the buffer is discarded, because WriteJZData is
                        ' still cleared below.
                        MsgboxShow(Info(info_Text.密码错误或无权操作))
                    End If
                    ComCmd.WriteJZData = 0
                    Exit Select

                Case 7
                    If Not ComCmd.ReadEventLog Then
                        Exit Select
                    End If


                    ' The flag is cleared on both success and failure, so a failed read is not
                    ' retried. After success, entry 8 of BigConfig_2000 is refreshed with one
                    ' read, and an open Frm_Event reloads its grid.
                    If ReadEventlogF() Then
                        ComCmd.ReadEventLog = False
                        If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) Then
                            BigConfig_2000.ConfigList(8).ModValue = InData(0)
                        End If
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录成功))
                        If TypeOf fr Is Frm_Event Then
                            Dim nview As Frm_Event = fr
                            nview.UI_ReadLog()
                        End If
                    Else
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录失败))

                    End If


                    Exit Select

                Case 8
                    If Not ComCmd.ClrEventLog Then
                        Exit Select
                    End If

                    ' The flag is cleared whatever the outcome, including when OperatePower is
                    ' outside 1..5.
                    If OperatePower = &H1 Or OperatePower = &H2 Or OperatePower = &H3 Or OperatePower = &H4 Or OperatePower = &H5 Then
                        If Not ClearEvent() Then
                            MsgboxShow(Info(info_Text.清除历史记录失败))
                        Else
                            MsgboxShow(Info(info_Text.清除历史记录成功))
                            If TypeOf fr Is Frm_Event Then
                                Dim nview As Frm_Event = fr
                                nview.ClearDatagridView()
                            End If
                        End If
                    End If
                    ComCmd.ClrEventLog = False
                    Exit Select

                Case 9
                    ' RemoteControl is 1-based; the address is Addr_Fun_05 + RemoteControl - 1.
                    ' RemoteContorlFlag 0 sends 0 with operation 5. A flag of -1 writes
                    ' RemoteContorlValue with operation 6 at RemoteControl - 1, with no
                    ' Addr_Fun_05 base. Any other flag sends &HFF00 with operation 5. For example,
                    ' RemoteControl 3 with flag 1 sends &HFF00 to Addr_Fun_05 + 2.
                    If ComCmd.RemoteControl = 0 Then
                        Exit Select
                    End If
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, 0, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Select
                        End If
                    Else
                        If RemoteContorlFlag = -1 Then
                            If Not ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Select
                            End If
                        Else
                            If Not ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Select
                            End If
                        End If
                    End If
                    ' After success, the flag returns to 1, so the next command takes the &HFF00
                    ' branch unless the caller sets the flag again.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                    Exit Select

                Case 10
                    ' Steps 10, 11 and 12 run on consecutive calls. Setting WriteChars here makes
                    ' step 11 write the characters on the very next call.
                    If Not ComCmd.WriteClearFlash Then
                        Exit Select
                    End If
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = True
                    Exit Select

                Case 11
                    If Not ComCmd.WriteChars Then
                        Exit Select
                    End If
                    WriteFlashZK()
                    WriteUcode()
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                    Exit Select

                Case 12
                    ' Strings are written only after both the flash clear and the character write
                    ' have finished.
                    If ComCmd.WriteClearFlash Then
                        Exit Select
                    End If
                    If ComCmd.WriteChars Then
                        Exit Select
                    End If
                    If Not ComCmd.WriteLangString Then
                        Exit Select
                    End If
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)
                    Exit Select

                Case 13
                    If Not ComCmd.ReadUcode Then
                        Exit Select
                    End If
                    ' Cleared before the read. A failure still leads to step 1, which sets
                    ' ReadUcode again, so the table read is retried.
                    ComCmd.ReadUcode = False
                    If Not ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Select
                    End If
                    ' A first value above 1000 is not accepted as a count. Only WStrWordUcodeFlag
                    ' is set, and the existing table is kept.
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                        Exit Select
                    Else
                        ZK.ZK_Num_FixedHZ = InData(0)
                        ZK.ZK_Num_CountHZ = InData(1)
                        ' The total count is raised to at least the fixed count before reading
                        ' that many values from 20004.
                        If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                        If Not ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_CountHZ, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Select
                        End If
                        ZK.StrWord = ""
                        ZK.StrWordUcode = ""
                        ZK.StrDefaultNum = 0
                        Dim jj As Integer
                        For jj = 0 To ZK.ZK_Num_CountHZ - 1
                            ' Adding 65536 forces five hex digits, and Mid drops the leading 1 to
                            ' keep four. For example, &H41 becomes "10041", which becomes "0041".
                            Dim aaa As String = Mid(Hex(InData(jj) + 65536), 2, 4)
                            ZK.StrWordUcode += aaa
                            ' Every code is appended to StrWordUcode. Zero codes give vbNullChar
                            ' and are left out of StrWord and StrDefaultNum, so the two strings
                            ' can differ in length.
                            If ChrW(CInt("&h" & aaa)) = "" Or ChrW(CInt("&h" & aaa)) = vbNullChar Then
                            Else
                                ZK.StrWord += ChrW(CInt("&h" & aaa))
                                ZK.StrDefaultNum += 1
                            End If
                        Next
                    End If
                    debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord, False)
                    ComCmd.ReadUcode = False
                    Exit Select

                Case 14
                    If Not ComCmd.ReadMoreEventLog_Big And Not ComCmd.ReadMoreEventLog_Small Then
                        Exit Select
                    End If

                    ' Big is handled before Small. A Big failure exits with WorkNum 0, so a
                    ' pending Small read waits until a later round.
                    If ComCmd.ReadMoreEventLog_Big = True Then
                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            ProgressBarShow(-1)
                            MsgboxShow(Info(info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Select
                        End If

                    End If
                    If ComCmd.ReadMoreEventLog_Small = True Then
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                            If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) Then
                                BigConfig_2000.ConfigList(8).ModValue = InData(0)
                            End If
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(info_Text.读历史记录成功))
                            RaiseEvent ReadMoreOverEvent_Small()
                        Else
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Select
                        End If

                        Exit Select
                    End If


                    Exit Select

                Case 15
                    If Not ComCmd.ClrMoreEventLog Then
                        Exit Select
                    End If

                    ' Same pattern as step 8, but an open Frm_DataAnalysis is cleared instead of
                    ' Frm_Event.
                    If OperatePower = &H1 Or OperatePower = &H2 Or OperatePower = &H3 Or OperatePower = &H4 Or OperatePower = &H5 Then
                        If Not ClearMoreEvent() Then
                            MsgboxShow(Info(info_Text.清除历史记录失败))
                        Else
                            MsgboxShow(Info(info_Text.清除历史记录成功))
                            If TypeOf fr Is Frm_DataAnalysis Then
                                Dim nview As Frm_DataAnalysis = fr
                                nview.ClearLog_Handler()
                            End If
                        End If
                    End If
                    ComCmd.ClrMoreEventLog = False
                    Exit Select

                Case Else
                    ' The body of step 1 does not run here. The next call increments this to 2.
                    WorkNum = 1

            End Select
        Catch es As Exception
            debugPrint(es.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the value straight to ProgressBarShow, including the -1 this module passes on
    ''' completion and failure.
    ''' </summary>
    Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub
    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview



    ''' <summary>
    ''' Reads all eight BigConfig blocks in address order. WriteConfigNow selects the progress
    ''' scale: 5 to 40 instead of 20 to 98. Any failed read resets the progress bar, hides the exit
    ''' button and returns False, so later blocks are not read.
    ''' </summary>
    Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean


        ProgressBarShow(5)
        If WriteConfigNow Then
            ExitButtonShow(True)
        End If

        If BigConfig_2000.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(20)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_2200.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_2400.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(50)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_2600.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(60)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If


        If BigConfig_2800.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(70)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3000.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(90)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3200.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(35)
            Else
                ProgressBarShow(95)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3400.ReadConfig() Then
            If WriteConfigNow = True Then
                ProgressBarShow(40)
            Else
                ProgressBarShow(98)
            End If
            ' After the 3400 block is read, entries 5 to 10 have their IndataValue set from the
            ' values just read.
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue           'SW1
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue           'SW4
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue                         'SW9 00-05
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue                         'SW12 00-15
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue                         'SW11 07-09-13-14-15
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue         'SW13 00-09-10-11
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Refreshes only the 2000, 3000, 3200 and 3400 blocks, and stops at the first failure. Step 2
    ''' ignores the result.
    ''' </summary>
    Function ReadMonitorConfig() As Boolean



        If BigConfig_2000.ReadModValue() = False Then Return False
        If BigConfig_3000.ReadModValue() = False Then Return False
        If BigConfig_3200.ReadModValue() = False Then Return False


        If BigConfig_3400.ReadModValue() = False Then Return False


        Return True
    End Function

    ''' <summary>
    ''' First re-reads the device values of all eight blocks, which advances progress from 5 to 40.
    ''' It then writes the blocks in the same order with arguments (50, 5) through (85, 5). The
    ''' first failure returns False and leaves the progress bar as it is. Step 4 then shows the
    ''' error.
    ''' </summary>
    Function WriteConfig() As Boolean

        If BigConfig_2000.ReadModValue() = True Then
            ProgressBarShow(5)
        Else
            Return False
        End If

        If BigConfig_2200.ReadModValue() = True Then
            ProgressBarShow(10)
        Else
            Return False
        End If

        If BigConfig_2400.ReadModValue() = True Then
            ProgressBarShow(15)
        Else
            Return False
        End If

        If BigConfig_2600.ReadModValue() = True Then
            ProgressBarShow(20)
        Else
            Return False
        End If

        If BigConfig_2800.ReadModValue() = True Then
            ProgressBarShow(25)
        Else
            Return False
        End If

        If BigConfig_3000.ReadModValue() = True Then
            ProgressBarShow(30)
        Else
            Return False
        End If

        If BigConfig_3200.ReadModValue() = True Then
            ProgressBarShow(35)
        Else
            Return False
        End If

        If BigConfig_3400.ReadModValue() = True Then
            ' Entries 5 to 10 plus 12 and 13 are copied here, two more than ReadModConfig copies,
            ' before the blocks are written back.
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue                   'SW9 00-05
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue                   'SW1
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue                   'SW11 07-09-13-14-15
            BigConfig_3400.ConfigList(12).IndataValue = BigConfig_3400.ConfigList(12).ModValue                 'SW7
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue         'SW12 00-15
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue                  'SW4
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue                 'SW13 00-09-10-11
            BigConfig_3400.ConfigList(13).IndataValue = BigConfig_3400.ConfigList(13).ModValue                  'SW5

            ProgressBarShow(40)
        Else
            Return False
        End If

        If BigConfig_2000.WriteConfig(50, 5) = False Then Return False
        If BigConfig_2200.WriteConfig(55, 5) = False Then Return False
        If BigConfig_2400.WriteConfig(60, 5) = False Then Return False
        If BigConfig_2600.WriteConfig(65, 5) = False Then Return False
        If BigConfig_2800.WriteConfig(70, 5) = False Then Return False
        If BigConfig_3000.WriteConfig(75, 5) = False Then Return False
        If BigConfig_3200.WriteConfig(80, 5) = False Then Return False
        If BigConfig_3400.WriteConfig(85, 5) = False Then Return False

        Return True
    End Function
End Module
