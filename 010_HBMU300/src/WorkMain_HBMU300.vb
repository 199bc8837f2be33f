Imports NorleNix.Common

''' <summary>
''' HBMU300 系列的轮询步骤：每次调用执行一步。CAN 为连接方式时经 CAN_BOOT_HBMU300 读写，否则经 Modbus（Common.ReadWriteData）。
''' 寄存器：0-111 实时数据，112-120 状态位，200-226 BMU 配置，9000-9067 校准系数，9100-9235 NTC 采样值（每路两字，低字在前）。
''' </summary>
Public Module WorkMain_HBMU300
    ''' <summary>两次读取配置（RMonitorConfig）之间经过的轮询次数。</summary>
    Public interval As UShort = 10

    ''' <summary>
    ''' Each call advances WorkNum by one and runs that single step. Steps 3 to 7 return at once
    ''' unless their request flag is set. Any value outside 1 to 7, such as 8 after step 7, sends
    ''' the cycle back to step 1. A failed step sets WorkNum to Nothing (0), so the next call also
    ''' starts again at step 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        Try
            WorkNum += 1
            ' A pending calibration write jumps straight to step 6. Step 6 then clears
            ' WriteJZData, so the next call carries on with step 7.
            If ComCmd.WriteJZData > 0 Then WorkNum = 6
            Select Case WorkNum
                Case 1
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteJZData = 0
                    ProgressBarShow(-1)
                Case 2
                    '实时数据
                    If ComCmd.RdetailData Then
                        ' ReadRegs leaves its result in InData. Each block is copied out before
                        ' the next read overwrites InData.
                        If Not ReadRegs(0, 112) Then WorkNum = Nothing : Exit Sub
                        Array.Copy(InData, RealTimeData, 112)
                        If Not ReadRegs(112, 9) Then WorkNum = Nothing : Exit Sub
                        Array.Copy(InData, RealTimeByteData, 9)
                    End If
                    If ComCmd.RMonitorConfig Then
                        ' The config read happens only when times is 0. times then runs 1 to
                        ' interval and back to 0, so with interval 10 the config is read once in
                        ' every 11 passes.
                        If ComCmd.times <= 0 AndAlso Not ReadBMUConfig() Then WorkNum = Nothing : Exit Sub
                        ComCmd.times = IIf(ComCmd.times >= interval, 0, ComCmd.times + 1)
                    End If
                Case 3
                    '读取配置
                    If Not ComCmd.RConfig Then Exit Sub
                    ComCmd.RConfig = False
                    ProgressBarShow(5)
                    ' After a good read, IndataValue is copied from ModValue. Step 4 writes only
                    ' the items where the two differ, so untouched items are not written.
                    If ReadBMUConfig() Then
                        For Each item In BigConfig_BMUConfig.ConfigList
                            item.IndataValue = item.ModValue
                        Next
                        ProgressBarShow(100)
                        ReadValueFlag = True
                        FromRefresh()
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读取配置完成))
                    Else
                        RestoreInitPassword()
                        WorkNum = Nothing
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读取数据失败))
                    End If
                Case 4
                    '写入配置
                    If Not ComCmd.WConfig Then Exit Sub
                    ComCmd.WConfig = False
                    ' WConfig is already cleared at this point, so after a wrong password the user
                    ' has to request the write again.
                    If ReadModulePassword() <> ReadPWResult.密码正确 Then
                        MsgboxShow(Info(info_Text.密码错误))
                        Exit Sub
                    End If
                    For Each item In BigConfig_BMUConfig.ConfigList
                        If item.IndataValue <> item.ModValue Then
                            If Not WriteReg(item.Address, item.IndataValue) Then
                                RestoreInitPassword()
                                WorkNum = Nothing
                                MsgboxShow(Info(info_Text.写入数据失败))
                                Exit Sub
                            End If
                            ' ModValue is updated after each successful write. If a later item
                            ' fails, a retry skips the items already written.
                            item.ModValue = item.IndataValue
                        End If
                    Next
                    MsgboxShow(Info(info_Text.模块配置写入完成))
                Case 5
                    '读取校准数据：系数与 NTC 采样值
                    If Not ComCmd.ReadJZData Then Exit Sub
                    ' ReadJZData is not cleared here, so this step runs again on every cycle while
                    ' it stays set. JZCSFlag is set only after both blocks have been read.
                    If Not ReadRegs(9000, 68) Then WorkNum = Nothing : Exit Sub
                    Array.Copy(InData, JZCSData, 68)
                    If Not ReadRegs(9100, 136) Then WorkNum = Nothing : Exit Sub
                    Array.Copy(InData, BmuNTCData, 136)
                    JZCSFlag = True
                Case 6
                    '写入校准数据：JZDataBuf(i) 写到 WriteJZData + i，65535 跳过
                    If ComCmd.WriteJZData = 0 Then Exit Sub
                    ' Entry i goes to register WriteJZData + i; for example, with 9016 and i = 3
                    ' it goes to 9019. Entries equal to 65535 are skipped. The first failed write
                    ' stops the loop, and WriteJZData is cleared either way.
                    For i As Integer = 0 To UBound(JZDataBuf)
                        If JZDataBuf(i) <> 65535 AndAlso Not WriteReg(ComCmd.WriteJZData + i, JZDataBuf(i)) Then
                            WorkNum = Nothing
                            MsgboxShow(Info(info_Text.写入数据失败))
                            Exit For
                        End If
                    Next
                    ComCmd.WriteJZData = 0
                Case 7
                    '开机画面
                    If Not ComCmd.WritePicture Then Exit Sub
                    ComCmd.WritePicture = False
                    MsgboxShow(Info(If(WritePicture(), info_Text.开机画面写入完成, info_Text.写入数据失败)))
                    ProgressBarShow(-1)
                Case Else
                    WorkNum = 1
            End Select
        Catch ex As Exception
            ' The exception is only logged. WorkNum keeps its value, so the next call moves on to
            ' the following step.
            debugPrint(ex.ToString, False)
        End Try
    End Sub

    Public Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub

    ''' <summary>读 BMU 配置到 ModValue。</summary>
    Public Function ReadBMUConfig() As Boolean
        ' Register i after StartAddress fills ConfigList(i) in order, so the list order must match
        ' the register layout. If the read fails, ModValue stays unchanged.
        If Not ReadRegs(BigConfig_BMUConfig.StartAddress, BigConfig_BMUConfig.Count) Then Return False
        For i As Integer = 0 To BigConfig_BMUConfig.Count - 1
            BigConfig_BMUConfig.ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    Private Function ReadRegs(ByVal StartAddr As UInt16, ByVal Leng As UInt16) As Boolean
        ' Returns the transport's success flag. Both paths leave the data in InData, and Modbus
        ' function 3 reads holding registers.
        If CAN Then Return CAN_Read(ModAddr, CAN_CMD.Read_Monitor, StartAddr, Leng)
        Return ReadWriteData(ModAddr, 3, StartAddr, Leng)
    End Function

    Private Function WriteReg(ByVal Addr As UInt16, ByVal Value As UInt16) As Boolean
        If CAN Then Return CAN_Write1Reg(ModAddr, Addr, Value)
        ' Modbus function 6 writes a single register.
        Return ReadWriteData(ModAddr, 6, Addr, Value)
    End Function
End Module
