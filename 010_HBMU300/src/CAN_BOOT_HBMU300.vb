' Drives a CAN adapter through the VCI_* calls to open and close a channel, read blocks of 16-bit
' registers from modules, write one register, query module info and broadcast a register write.
' Every request is one extended frame whose ID packs 0x04 into bits 24 and up, the command into
' bits 16–23, the target address into bits 8–15 and the host address into the low byte. Replies
' come back with host and module swapped. Read-style calls wait a fixed time, poll the adapter
' with a 10 ms single-shot timer between polls, and resend up to three times. Results land in the
' shared InData array and failures in the shared Com_Err, ComData_Err and status flags, so
' OpenClose_CAN has to start the channel before any request.
Imports NorleNix.Common

Public Module CAN_BOOT_HBMU300
    ''' <summary>
    ''' Command codes go into bits 16–23 of the frame ID, and the same code is matched in the reply
    ''' ID.
    ''' </summary>
    Enum CAN_CMD
        Mod_Info = 1
        Read_Monitor = 3
        Write_Reg = 6
        Broadcast = 10
        Write_MultiRegInfo = 16
        Write_MultiRegData = 17
        Cluster_1 = 32
        Cluster_2 = 33
        Cluster_3 = 34
        Cluster_4 = 35
        Cluster_5 = 36
        Cluster_6 = 37
        Cluster_7 = 38
        Cluster_8 = 39
        Cluster_9 = 40
        Cluster_10 = 41
        Cluster_11 = 42
        Cluster_12 = 43
        Cluster_13 = 44
        Cluster_14 = 45
        Cluster_15 = 46
        Cluster_16 = 47
        Cluster_17 = 48
        Cluster_18 = 49
        Cluster_19 = 50
        Cluster_20 = 51
        Cluster_21 = 52
        Cluster_22 = 53
        Cluster_23 = 54
        Cluster_24 = 55
        Cluster_25 = 56
        Cluster_26 = 57
        Cluster_27 = 58
        Cluster_28 = 59
        Cluster_29 = 60
        Cluster_30 = 61
        Cluster_31 = 62
        Cluster_32 = 63
        BootLoader_ClearAPP = 160
        BootLoader_MultiRegInfo = 161
        BootLoader_MultiRegData = 162
        BootLoader_Check = 163
        BootLoader_SetBaudRate = 164
        BootLoader_Start = 165
        BootLoader_Success = 168
        BootLoader_Faild = 169
    End Enum


#Region "Para Define"

    Const PriorityID As UInteger = &H4        'BootLoader专有速度
    Const HostAddr As UInteger = &HF0        '主机地址固定0xf0
    ''' <summary>
    ''' CAN_Broadcast puts one of these into the address field (bits 8–15) in place of a module
    ''' address, choosing the BCU one when the monitor name contains "BCU".
    ''' </summary>
    Const BMU_BroadcastAddr As UInteger = &H50
    Const BCU_BroadcastAddr As UInteger = &HC8
#End Region

#Region "Open&Close CAN Line"


    ''' <summary>
    ''' Set only by the Elapsed handler and cleared by each caller just before it arms the timer, so
    ''' the receive loops can spin on it for a 10 ms pause while still pumping UI messages.
    ''' </summary>
    Dim Tmr_Rxd_Flag As Boolean         '定时器片定时完成标志
    Dim WithEvents Tmr_Rxd As New System.Timers.Timer     '设定定时器实例
    '************************************************************************************************
    'Name:    Tmr_Rxd_Tick
    'Inputs:  
    'Returns: 
    'Action:  定时器片1时钟tick事件函数
    '************************************************************************************************
    Private Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        ' Elapsed runs on a pool thread, and the waiting loops watch only the flag.
        Tmr_Rxd.Enabled = False
        Tmr_Rxd_Flag = True
    End Sub
    '打开或关闭CAN通道
    Public Function OpenClose_CAN()
        ' OpenClose_CAN toggles the channel. If it is connected or started, it closes the device
        ' and returns False. Otherwise it opens, initialises and starts channel _CAN_CANInd, and
        ' returns True only when the start succeeds.
        Dim ubForce As Integer = 0
        Dim AccCode As Object
        Dim init_config As VCI_INIT_CONFIG
        Dim mask As Integer
        Dim Timing0 As Object
        Dim Timing1 As Object
        Dim dwBaud As Integer

        If _CAN_StartStatus Or _CAN_ConnectStatus Then  '处于连接或启动状态
            _CAN_StartStatus = False
            _CAN_ConnectStatus = False
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)                '关闭设备
            Return False    'close
        End If
        ' Val parses these hex strings. Timing0 and Timing1 are changed below only for device type
        ' 4, while types 20 and 21 get a ubForce value applied through VCI_SetReference instead.
        AccCode = Val("&H20078000")
        init_config = New VCI_INIT_CONFIG
        mask = CInt(Val("&HDFF87FFF"))
        Timing0 = Val("&H00")
        Timing1 = Val("&H1C")
        'defaul: please use usb-can debug tools set baud,for common_bms use fix baud.
        dwBaud = _CAN_Baud       'Upper sets baud,if set default then cover.
        ' Any rate not listed falls back to the same settings as 500000.
        Select Case dwBaud
            Case 125000
                If _CAN_DeviceType = 4 Then        '清除默认波特率设置
                    Timing0 = Val("&H03")
                    Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    ubForce = CInt(Val("&H1c0011"))
                End If
            Case 250000
                If _CAN_DeviceType = 4 Then        '清除默认波特率设置
                    Timing0 = Val("&H01")
                    Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    ubForce = CInt(Val("&H1c0008"))
                End If
            Case 500000

                If _CAN_DeviceType = 4 Then        '清除默认波特率设置
                    Timing0 = Val("&H00")
                    Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    ubForce = CInt(Val("&H60007"))
                End If
            Case Else
                If _CAN_DeviceType = 4 Then        '清除默认波特率设置
                    Timing0 = Val("&H00")
                    Timing1 = Val("&H1C")
                ElseIf _CAN_DeviceType = 20 Or _CAN_DeviceType = 21 Then
                    ubForce = CInt(Val("&H60007"))
                End If
        End Select

        init_config.AccCode = AccCode
        init_config.AccMask = mask
        init_config.Filter_Renamed = 1
        init_config.Mode = 0
        init_config.Timing0 = Timing0
        init_config.Timing1 = Timing1


        ' Both flags are still False here, so after this close the next call is treated as an open
        ' attempt again.
        If VCI_OpenDevice(_CAN_DeviceType, _CAN_DeviceInd, 0) <> 1 Then       '打开USBCAN设备
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
            Return False
        End If

        If VCI_InitCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, init_config) <> 1 Then      '初始化通道
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            Return False
        End If
        ' A non-zero ubForce means device type 20 or 21. It is applied after VCI_InitCAN and
        ' before VCI_StartCAN.
        If ubForce Then
            If VCI_SetReference(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, 0, ubForce) <> 1 Then
                MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
                VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
                Return False
            Else
                ' _CAN_ConnectStatus is set before starting, so if the start fails the channel is
                ' reset, the flag stays True, and the next call takes the close branch.
                _CAN_ConnectStatus = True
                If VCI_StartCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd) <> 1 Then    '启动CAN通道
                    MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
                    VCI_ResetCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd)      '复位CAN   
                Else
                    _CAN_StartStatus = True
                    Com_Err = False
                    Return True
                End If
            End If
           
        Else
            _CAN_ConnectStatus = True
            If VCI_StartCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd) <> 1 Then    '启动CAN通道
                MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
                VCI_ResetCAN(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd)      '复位CAN   
            Else
                _CAN_StartStatus = True
                Com_Err = False
                Return True
            End If
        End If
        Return False
    End Function
#End Region

#Region "Common"
    ''' <summary>
    ''' Collects, in array order, every frame whose ID equals ID into dataList. It succeeds only if
    ''' exactly Num frames match and each frame's data0 is one more than the previous one's. For
    ''' example, data0 values 0,1,2 with Num = 3 pass, while 0,2 stops at the gap. Frames with other
    ''' IDs are skipped, and Integer.MinValue marks that no frame has been seen yet. Callers pass a
    ''' new list because its count is compared with Num.
    ''' </summary>
    Private Function CheckData(entities() As VCI_CAN_OBJ, ByRef ID As Integer, Num As UShort, ByRef dataList As List(Of VCI_CAN_OBJ)) As Boolean
        Dim number As Integer = Integer.MinValue
        Dim successnum = True
        For Each data As VCI_CAN_OBJ In entities
            If data.ID = ID Then
                dataList.Add(data)
                If Val(data.data0) <> number + 1 AndAlso number <> Integer.MinValue Then
                    successnum = False
                    Exit For
                End If
                number = Val(data.data0)
            End If
        Next
        If dataList.Count = Num Then
            If successnum Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function
#End Region


#Region "CAN Communcation"


    ''' <summary>
    ''' Asks module ModAddr for dataLeng 16-bit values from startAddr using canCmd, and on success
    ''' fills InData(0..dataLeng-1).
    ''' </summary>
    Public Function CAN_Read(ModAddr As UShort, canCmd As CAN_CMD, startAddr As UInteger, dataLeng As Integer) As Boolean
        Const MaxNum As UShort = 100    'receive max length
        Dim m_arry(MaxNum) As VCI_CAN_OBJ
        Dim err As VCI_ERR_INFO
        Dim len As UShort
        Dim pakNum As Integer
        Dim maxTimes As UShort = 3

        ' Each reply frame carries three values, so the frame count is dataLeng divided by three,
        ' rounded up: dataLeng = 7 gives 7 \ 3 + 1 = 3 frames.
        If dataLeng Mod 3 Then
            pakNum = dataLeng \ 3 + 1
        Else
            pakNum = dataLeng \ 3
        End If

' Retry point: the request is rebuilt and resent from here while maxTimes allows.
Scan:
        m_arry(0).ExternFlag = 1                    '帧类型：扩展帧
        m_arry(0).RemoteFlag = 0                    '数据帧
        m_arry(0).SendType = 0                      '正常发送
        ' Example: canCmd = Read_Monitor (3) and ModAddr = 1 give &H4000000 Or &H30000 Or &H100 Or
        ' &HF0 = &H40301F0.
        m_arry(0).ID = &H4000000 Or (canCmd << 16) Or (ModAddr << 8) Or HostAddr
        m_arry(0).DataLen = 4
        ' Start address and value count go out as 16-bit little-endian pairs in data0..data3.
        m_arry(0).data0 = startAddr And &HFF&
        m_arry(0).data1 = startAddr >> 8
        m_arry(0).data2 = dataLeng And &HFF
        m_arry(0).data3 = dataLeng >> 8

        ' A failed transmit counts as a lost connection: the device is closed, both status flags
        ' are cleared, Com_Err is set, and no retry is made.
        If VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry(0), 1) <> 1 Then
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
            Com_Err = True
            _CAN_ConnectStatus = False  '断开连接
            _CAN_StartStatus = False
            Return False
        Else
            Com_Err = False
        End If

        ' Now.Ticks counts 100 ns units, so 3000000 ticks is a 0.3 s busy-wait that keeps the UI
        ' pumping before the first poll.
        Dim count = Now.Ticks
        While Not Now.Ticks - count > 3000000
            Application.DoEvents()
        End While

        ' i runs from 0 to 5, giving six receive attempts of up to MaxNum frames each, with a 10
        ' ms wait after each one that fails.
        For i As UShort = 0 To 5            '接收5次，超时重发
            len = VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry(0), MaxNum, 10)
            ' Fewer frames than pakNum counts as not ready, so the adapter error info is read and
            ' the loop waits and polls again.
            If (len <= 0) Or len < pakNum Then    '检查是否接收到数据true:接收到数据
                VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
            Else
                Dim entities = New List(Of VCI_CAN_OBJ)
                ' The reply ID swaps the address roles, with 0xF0 in bits 8–15 and ModAddr in the
                ' low byte: command 3 from module 1 is &H403F001.
                Dim canID As Integer = &H4000000 Or (canCmd << 16) Or &HF000 Or ModAddr
                If CheckData(m_arry, canID, pakNum, entities) Then
                    ' Sizes InData to exactly dataLeng values, keeping the leading entries that
                    ' already exist.
                    ReDim Preserve InData(dataLeng - 1)
                    Dim temper As Integer = 0
                    ' data0 is the sequence number, and data1..data6 hold three values low byte
                    ' first: data1 = &H34 and data2 = &H12 give &H1234. temper counts the values
                    ' written, and the early exits stop at dataLeng, so the last frame may be only
                    ' partly used.
                    For k As Integer = 0 To entities.Count - 1
                        Dim item = entities(k)
                        If temper = dataLeng Then
                            Exit For
                        End If
                        InData(temper) = (Val(item.data2) << 8) + item.data1
                        If temper + 1 = dataLeng Then
                            Exit For
                        End If
                        InData(temper + 1) = (Val(item.data4) << 8) + item.data3
                        If temper + 2 = dataLeng Then
                            Exit For
                        End If
                        InData(temper + 2) = (Val(item.data6) << 8) + item.data5
                        temper = temper + 3
                    Next
                    ComData_Err = False
                    Return True
                End If
            End If

            Tmr_Rxd_Flag = False                '10ms定时设置
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        Next
        ' maxTimes starts at 3, so the request is sent three times in all before ComData_Err is
        ' set and False returned.
        If maxTimes <= 1 Then
            ComData_Err = True      '通信数据错误
            Return False
        Else
            maxTimes = maxTimes - 1
            GoTo Scan
        End If
    End Function

#End Region
    ''' <summary>
    ''' Sends command 6 (Write_Reg) through the fixed base &amp;H4060000 with a register address and
    ''' a 16-bit value, low bytes first, then waits for an acknowledgement.
    ''' </summary>
    Public Function CAN_Write1Reg(ModAddr As UShort, addr As UInteger, data As Integer) As Boolean
        Const MaxNum As UShort = 10    'receive max length
        Dim m_arry(MaxNum) As VCI_CAN_OBJ
        Dim err As VCI_ERR_INFO
        Dim len As UShort
        Dim maxTimes As UShort = 3

Scan:
        m_arry(0).ExternFlag = 1                    '帧类型：扩展帧
        m_arry(0).RemoteFlag = 0                    '数据帧
        m_arry(0).SendType = 0                      '正常发送
        ' Example: ModAddr = 2 gives &H4060000 Or &H200 Or &HF0 = &H40602F0.
        m_arry(0).ID = &H4060000 Or ModAddr << 8 Or HostAddr
        m_arry(0).DataLen = 4
        m_arry(0).data0 = addr And &HFF&
        m_arry(0).data1 = addr >> 8
        m_arry(0).data2 = data And &HFF
        m_arry(0).data3 = data >> 8

        If VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry(0), 1) <> 1 Then
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
            Com_Err = True
            _CAN_ConnectStatus = False  '断开连接
            _CAN_StartStatus = False
            Return False
        Else
            Com_Err = False
        End If

        ' 1000000 ticks is a 0.1 s settle wait, shorter than the reads since a single reply frame
        ' is expected.
        Dim count = Now.Ticks
        While Not Now.Ticks - count > 1000000
            Application.DoEvents()
        End While

        For i As UShort = 0 To 5            '接收5次，超时重发
            len = VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry(0), MaxNum, 10)
            If len <= 0 Then    '检查是否接收到数据true:接收到数据
                VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
            Else
                ' Frames are scanned from the last one received backwards, and the first with
                ' reply ID &H406F000 Or ModAddr decides the result. data0 = 0 returns True, and
                ' any other value returns False at once without a resend.
                While len
                    If (&H406F000 Or ModAddr) = m_arry(len - 1).ID Then
                        If m_arry(len - 1).data0 = 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                    len = len - 1
                End While
            End If
            Tmr_Rxd_Flag = False                '10ms定时设置
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        Next
        ' When no matching reply arrives after three sends, False is returned, but unlike the
        ' reads ComData_Err is left as it was.
        If maxTimes <= 1 Then
            Return False
        Else
            maxTimes = maxTimes - 1
            GoTo Scan
        End If
    End Function
    ''' <summary>
    ''' Sends command 1 (Mod_Info) with two zero data bytes. The reply is checked and unpacked into
    ''' InData exactly as in CAN_Read, with dataLeng setting the expected frame count.
    ''' </summary>
    Public Function CAN_ModInfo(ModAddr As UShort, startAddr As UInteger, dataLeng As Integer) As Boolean
        Const MaxNum As UShort = 30    'receive max length
        Dim m_arry(MaxNum) As VCI_CAN_OBJ
        Dim err As VCI_ERR_INFO
        Dim len As UShort
        Dim pakNum As Integer
        Dim maxTimes As UShort = 3

        If dataLeng Mod 3 Then
            pakNum = dataLeng \ 3 + 1
        Else
            pakNum = dataLeng \ 3
        End If

Scan:
        m_arry(0).ExternFlag = 1                    '帧类型：扩展帧
        m_arry(0).RemoteFlag = 0                    '数据帧
        m_arry(0).SendType = 0                      '正常发送
        m_arry(0).ID = &H4010000 Or ModAddr << 8 Or HostAddr
        m_arry(0).DataLen = 2
        m_arry(0).data0 = 0
        m_arry(0).data1 = 0


        If VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry(0), 1) <> 1 Then
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
            Com_Err = True
            _CAN_ConnectStatus = False  '断开连接
            _CAN_StartStatus = False
            Return False
        Else
            Com_Err = False
        End If

        Dim count = Now.Ticks
        While Not Now.Ticks - count > 3000000
            Application.DoEvents()
        End While

        For i As UShort = 0 To 5            '接收5次，超时重发
            len = VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry(0), MaxNum, 10)
            If (len <= 0) Or len < pakNum Then    '检查是否接收到数据true:接收到数据
                VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, err)
            Else
                Dim entities = New List(Of VCI_CAN_OBJ)
                ' Expected reply ID for module 1 is &H401F001.
                Dim canID As Integer = &H4010000 Or &HF000 Or ModAddr
                If CheckData(m_arry, canID, pakNum, entities) Then
                    ReDim Preserve InData(dataLeng - 1)
                    Dim temper As Integer = 0
                    For k As Integer = 0 To entities.Count - 1
                        Dim item = entities(k)
                        If temper = dataLeng Then
                            Exit For
                        End If
                        InData(temper) = (Val(item.data2) << 8) + item.data1
                        If temper + 1 = dataLeng Then
                            Exit For
                        End If
                        InData(temper + 1) = (Val(item.data4) << 8) + item.data3
                        If temper + 2 = dataLeng Then
                            Exit For
                        End If
                        InData(temper + 2) = (Val(item.data6) << 8) + item.data5
                        temper = temper + 3
                    Next
                    ComData_Err = False
                    Return True
                End If
            End If
            Tmr_Rxd_Flag = False                '10ms定时设置
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        Next
        If maxTimes <= 1 Then
            ComData_Err = True      '通信数据错误
            Return False
        Else
            maxTimes = maxTimes - 1
            GoTo Scan
        End If
    End Function

    ''' <summary>
    ''' Sends one register write (address and 16-bit value, low bytes first) with command 10 to a
    ''' broadcast address. It reads no reply, so True only means the adapter accepted the frame.
    ''' </summary>
    Public Function CAN_Broadcast(addr As UInteger, data As Integer) As Boolean
        Dim m_arry As VCI_CAN_OBJ

        m_arry.ExternFlag = 1                    '帧类型：扩展帧
        m_arry.RemoteFlag = 0                    '数据帧
        m_arry.SendType = 0                      '正常发送
        ' Example: with a "BCU" monitor name the ID is &H40A0000 Or &HC800 Or &HF0 = &H40AC8F0.
        If ContrMonitorName.Contains("BCU") Then
            m_arry.ID = &H40A0000 Or BCU_BroadcastAddr << 8 Or HostAddr
        Else
            m_arry.ID = &H40A0000 Or BMU_BroadcastAddr << 8 Or HostAddr
        End If

        m_arry.DataLen = 4
        m_arry.data0 = addr And &HFF&
        m_arry.data1 = addr >> 8
        m_arry.data2 = data And &HFF
        m_arry.data3 = data >> 8

        ' On failure the device is closed and both flags cleared, so the next OpenClose_CAN call
        ' reopens it.
        If VCI_Transmit(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, m_arry, 1) <> 1 Then
            VCI_CloseDevice(_CAN_DeviceType, _CAN_DeviceInd)
            MsgBox(Common_HBMU300.Info(info_Text.通讯失败))
            Com_Err = True
            _CAN_ConnectStatus = False  '断开连接
            _CAN_StartStatus = False
            Return False
        End If
        Com_Err = False
        Return True
    End Function
End Module
