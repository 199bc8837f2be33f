' Runs a firmware-update exchange with modules on a CAN bus through the VCI adapter calls, one
' function per command: version query, jump, erase, address setup and data transfer. Each function
' builds a single extended frame whose identifier has the command code from bit 16 up, the module
' number shifted left by 8, and &HEE in the low byte. Every function except the jump then polls
' the receive buffer for a reply whose code is 8 (accepted) or 9 (rejected). Between polls it
' waits on the shared one-shot timer and its flag. The timer and flag are shared, so calls must
' not overlap, including re-entry through DoEvents from UI events.
Imports System.Timers

Module CAN_BOOT
    ''' <summary>
    ''' One-shot delay timer shared by every wait loop below; its Elapsed handler only sets the flag
    ''' that those loops spin on.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    ''' <summary>
    ''' SEND_FAIL means the adapter did not accept the frame, and NO_ACK means every poll ran out
    ''' without a matching reply.
    ''' </summary>
    Public Enum CAN_SEND_RESULT
        ACK_SUCCESS
        ACK_FAIL
        NO_ACK
        SEND_FAIL
    End Enum
    ''' <summary>
    ''' Elapsed is raised on a thread-pool thread, so the only work here is to stop the timer and
    ''' raise the flag that the UI-thread loop is watching.
    ''' </summary>
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd.Enabled = False
        Tmr_Rxd_Flag = True
    End Sub

    '向指定模块查询版本
    Public Function CAN_Send_Check(ByVal moduleCanID As UInt16, ByRef info As moduleInfoStruct) As CAN_SEND_RESULT
        Dim j As UInt16
        Dim tryNum As UInt16
        Dim vci_can(20) As VCI_CAN_OBJ
        Dim ErrInfo(0) As VCI_ERR_INFO
        ' Up to 5 transmissions, each followed by 11 polls spaced at least 10 ms apart.
        tryNum = 5
NextSend:
        vci_can(0).ExternFlag = 1
        vci_can(0).RemoteFlag = 0
        vci_can(0).SendType = 0
        ' The query frame carries no data bytes; only the identifier matters.
        vci_can(0).ID = &H300EEUI Or (moduleCanID << 8)
        vci_can(0).DataLen = 0
        vci_can(0).data0 = 0
        vci_can(0).data1 = 0
        vci_can(0).data2 = 0
        vci_can(0).data3 = 0
        vci_can(0).data4 = 0
        vci_can(0).data5 = 0
        vci_can(0).data6 = 0
        vci_can(0).data7 = 0
        ' The transmit call must report exactly one frame sent, otherwise the function gives up at
        ' once without retrying.
        If VCI_Transmit(m_devtype, m_devind, m_cannum, vci_can(0), 1) <> 1 Then
            Return CAN_SEND_RESULT.SEND_FAIL
        End If
        For j = 0 To 10
            Dim m_reclen As UInt16
            ' Unlike the other commands, this one reads immediately after sending and only waits
            ' afterwards. Up to 20 frames land in vci_can, which overwrites the outgoing frame;
            ' the next retry sets every field again for that reason.
            m_reclen = VCI_Receive(m_devtype, m_devind, m_cannum, vci_can(0), 20, 10)
            If m_reclen > 0 Then
                Dim ct As UInt16 = m_reclen  '长度

                ' Frames are scanned from the last received to the first, so the newest matching
                ' reply wins. Frames with other identifiers are dropped.
                While ct > 0
                    '单个消息结构体
                    If (&H800EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then  'BOOT查询回复报文
                        info.moduleID = moduleCanID

                        ' All four trailing bytes equal to &HAA mark a module that is sitting in
                        ' its bootloader; any other pattern is taken as the running application.
                        If (vci_can(ct - 1).data4 = &HAA) And (vci_can(ct - 1).data5 = &HAA) And (vci_can(ct - 1).data6 = &HAA) And (vci_can(ct - 1).data7 = &HAA) Then
                            info.moduleType = moduleStatus.BL   '处在BootLoader状态
                        Else
                            info.moduleType = moduleStatus.AP   '正常状态
                        End If

                        ' Two big-endian 16-bit numbers combined as first*10+second. For example,
                        ' bytes 0,1,0,2 give 1*10+2 = 12.
                        info.moduleVer = (((vci_can(ct - 1).data0 * 256) + vci_can(ct - 1).data1) * 10 + ((vci_can(ct - 1).data2 * 256) + vci_can(ct - 1).data3))

                        Return CAN_SEND_RESULT.ACK_SUCCESS
                    ElseIf (&H900EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then

                        Return CAN_SEND_RESULT.ACK_FAIL

                    End If
                    ct -= 1
                End While
            Else
                ' 读取错误信息
                VCI_ReadErrInfo(m_devtype, m_devind, m_cannum, ErrInfo(0))
            End If
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            ' DoEvents keeps the form responsive while waiting. The loop ends only when the timer
            ' handler sets the flag.
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        Next

        ' After the last poll of an attempt there is one more 10 ms pause, then the same frame is
        ' rebuilt and sent again until tryNum reaches 1.
        If tryNum > 1 Then
            tryNum -= 1
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            GoTo NextSend
        Else
            Return CAN_SEND_RESULT.NO_ACK
        End If

    End Function

    '命令跳转
    Public Function CAN_Send_Excute(ByVal moduleCanID As UInt16, ByVal jumpType As UInt16) As CAN_SEND_RESULT
        Dim vci_can(1) As VCI_CAN_OBJ
        vci_can(0).ExternFlag = 1
        vci_can(0).RemoteFlag = 0
        vci_can(0).SendType = 0
        vci_can(0).ID = &H500EEUI Or (moduleCanID << 8)
        vci_can(0).DataLen = 4
        If jumpType = 1 Then  '跳转bootloader
            vci_can(0).data0 = &H55
            vci_can(0).data1 = &H55
            vci_can(0).data2 = &H55
            vci_can(0).data3 = &H55
        Else                             '跳转application
            vci_can(0).data0 = &HAA
            vci_can(0).data1 = &HAA
            vci_can(0).data2 = &HAA
            vci_can(0).data3 = &HAA
        End If
        If (VCI_Transmit(m_devtype, m_devind, m_cannum, vci_can(0), 1) <> 1) Then
            Return CAN_SEND_RESULT.SEND_FAIL
        End If
        Return CAN_SEND_RESULT.NO_ACK
    End Function

    '擦除
    Public Function CAN_Send_Erase(ByVal moduleCanID As UInt16, ByVal firmwareByteNum As UInt32) As CAN_SEND_RESULT
        Dim j As UInt16
        Dim tryNum As UInt16
        Dim vci_can(20) As VCI_CAN_OBJ
        Dim ErrInfo(0) As VCI_ERR_INFO
        ' Three attempts, each polling 101 times at 10 ms or more, which gives the module about a
        ' second per attempt to finish erasing before the frame is resent.
        tryNum = 3
NextSend:
        vci_can(0).ExternFlag = 1
        vci_can(0).RemoteFlag = 0
        vci_can(0).SendType = 0
        vci_can(0).ID = &HEEUI Or (moduleCanID << 8)
        vci_can(0).DataLen = 4
        ' The firmware size is sent big-endian. For example, &H00012345 becomes bytes 00 01 23 45.
        vci_can(0).data0 = firmwareByteNum >> 24 And &HFF 'top byte
        vci_can(0).data1 = firmwareByteNum >> 16 And &HFF
        vci_can(0).data2 = firmwareByteNum >> 8 And &HFF
        vci_can(0).data3 = firmwareByteNum And &HFF  'lowest byte
        If VCI_Transmit(m_devtype, m_devind, m_cannum, vci_can(0), 1) <> 1 Then
            Return CAN_SEND_RESULT.SEND_FAIL
        End If

        For j = 0 To 100
            Dim m_reclen As UInt16
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            ' Here the wait comes before each read, so the first poll happens only after the
            ' module has had 10 ms or more to answer.
            m_reclen = VCI_Receive(m_devtype, m_devind, m_cannum, vci_can(0), 20, 10)
            If m_reclen > 0 Then
                Dim ct As UInt16 = m_reclen  '长度

                While ct > 0
                    '单个消息结构体
                    If (&H800EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then  '查询回复报文
                        Return CAN_SEND_RESULT.ACK_SUCCESS
                    ElseIf (&H900EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then

                        Return CAN_SEND_RESULT.ACK_FAIL


                    End If
                    ct = ct - 1
                End While
            Else
                ' 读取错误信息
                VCI_ReadErrInfo(m_devtype, m_devind, m_cannum, ErrInfo(0))

            End If
        Next
        If tryNum > 1 Then
            tryNum -= 1
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            GoTo NextSend
        Else
            Return CAN_SEND_RESULT.NO_ACK
        End If
    End Function

    '写地址
    Public Function CAN_Send_WriteInfo(ByVal moduleCanID As UInt16, ByVal addrOffset As UInt32, ByVal singleSendBytes As UInt32) As CAN_SEND_RESULT
        Dim j As UInt16
        Dim tryNum As UInt16
        Dim vci_can(20) As VCI_CAN_OBJ
        Dim ErrInfo(0) As VCI_ERR_INFO
        tryNum = 3
NextSend:
        vci_can(0).ExternFlag = 1
        vci_can(0).RemoteFlag = 0
        vci_can(0).SendType = 0
        vci_can(0).ID = &H100EEUI Or (moduleCanID << 8)
        vci_can(0).DataLen = 8
        ' Bytes 0-3 hold the address offset and bytes 4-7 hold the block length, both big-endian.
        ' For example, offset &H400 with 64 bytes gives 00 00 04 00 00 00 00 40.
        vci_can(0).data0 = addrOffset >> 24 And &HFF 'top byte
        vci_can(0).data1 = addrOffset >> 16 And &HFF
        vci_can(0).data2 = addrOffset >> 8 And &HFF
        vci_can(0).data3 = addrOffset And &HFF  'lowest byte
        vci_can(0).data4 = singleSendBytes >> 24 And &HFF 'top byte
        vci_can(0).data5 = singleSendBytes >> 16 And &HFF
        vci_can(0).data6 = singleSendBytes >> 8 And &HFF
        vci_can(0).data7 = singleSendBytes And &HFF  'lowest byte
        If VCI_Transmit(m_devtype, m_devind, m_cannum, vci_can(0), 1) <> 1 Then
            Return CAN_SEND_RESULT.SEND_FAIL
        End If

        For j = 0 To 10
            Dim m_reclen As UInt16
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            m_reclen = VCI_Receive(m_devtype, m_devind, m_cannum, vci_can(0), 20, 10)
            If m_reclen > 0 Then
                Dim ct As UInt16 = m_reclen  '长度

                While ct > 0
                    '单个消息结构体
                    If (&H800EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then  '查询回复报文
                        Return CAN_SEND_RESULT.ACK_SUCCESS
                    ElseIf (&H900EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then

                        Return CAN_SEND_RESULT.ACK_FAIL


                    End If
                    ct = ct - 1
                End While
            Else
                ' 读取错误信息
                VCI_ReadErrInfo(m_devtype, m_devind, m_cannum, ErrInfo(0))

            End If
        Next
        If tryNum > 1 Then
            tryNum -= 1
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 10
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            GoTo NextSend
        Else
            Return CAN_SEND_RESULT.NO_ACK
        End If
    End Function

    '发送程序
    Public Function CAN_Send_Write(ByVal moduleCanID As UInt16, ByRef addrOffset As UInt32, ByVal singleSendBytes As UInt32, ByVal fileBuffer() As Byte) As CAN_SEND_RESULT
        Dim j As UInt16
        Dim vci_can(20) As VCI_CAN_OBJ
        Dim ErrInfo(0) As VCI_ERR_INFO
        vci_can(0).ExternFlag = 1
        vci_can(0).RemoteFlag = 0
        vci_can(0).SendType = 0
        ' For example, 64 bytes give frames at i = 0, 8, …, 56, and each full frame adds 8 to
        ' addrOffset, for a total of 64.
        For i As Integer = 0 To singleSendBytes - 1 Step 8
            If (singleSendBytes - i) < 8 Then
                vci_can(0).ID = &H200EEUI Or (moduleCanID << 8)
                vci_can(0).DataLen = singleSendBytes - i
                vci_can(0).data0 = fileBuffer(i + 0)
                vci_can(0).data1 = fileBuffer(i + 1)
                vci_can(0).data2 = fileBuffer(i + 2)
                vci_can(0).data3 = fileBuffer(i + 3)
                vci_can(0).data4 = fileBuffer(i + 4)
                vci_can(0).data5 = fileBuffer(i + 5)
                vci_can(0).data6 = fileBuffer(i + 6)
                vci_can(0).data7 = fileBuffer(i + 7)
                addrOffset += ((singleSendBytes) - i - 2) 'address偏移量 byte数，偏移量确定
            Else
                vci_can(0).ID = &H200EEUI Or (moduleCanID << 8)
                vci_can(0).DataLen = 8
                vci_can(0).data0 = fileBuffer(i + 0)
                vci_can(0).data1 = fileBuffer(i + 1)
                vci_can(0).data2 = fileBuffer(i + 2)
                vci_can(0).data3 = fileBuffer(i + 3)
                vci_can(0).data4 = fileBuffer(i + 4)
                vci_can(0).data5 = fileBuffer(i + 5)
                vci_can(0).data6 = fileBuffer(i + 6)
                vci_can(0).data7 = fileBuffer(i + 7)
                addrOffset += 8
            End If

            ' A failed frame aborts the block at once, leaving addrOffset already advanced for the
            ' frames counted so far.
            If VCI_Transmit(m_devtype, m_devind, m_cannum, vci_can(0), 1) <> 1 Then
                Return CAN_SEND_RESULT.SEND_FAIL
            End If
            ' The 2 ms pause spaces the frames out; DoEvents lets the UI update during long
            ' transfers.
            Threading.Thread.Sleep(2)
            Application.DoEvents()
        Next


        ' After the last frame, polls 31 times at 5 ms or more each for the module's verdict on
        ' the block.
        For j = 0 To 30
            Dim m_reclen As UInt16
            Tmr_Rxd_Flag = False
            Tmr_Rxd.AutoReset = False
            Tmr_Rxd.Interval = 5
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            m_reclen = VCI_Receive(m_devtype, m_devind, m_cannum, vci_can(0), 20, 10)
            If m_reclen > 0 Then
                Dim ct As UInt16 = m_reclen  '长度

                While ct > 0
                    '单个消息结构体 VCI_CAN_OBJ
                    If (&H800EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then  '查询回复报文
                        Return CAN_SEND_RESULT.ACK_SUCCESS
                    ElseIf (&H900EEUI Or (moduleCanID << 8)) = vci_can(ct - 1).ID Then

                        Return CAN_SEND_RESULT.ACK_FAIL

                    End If
                    ct = ct - 1
                End While
            Else
                ' 读取错误信息
                VCI_ReadErrInfo(m_devtype, m_devind, m_cannum, ErrInfo(0))
            End If
        Next
        ' Unlike the other commands, the data transfer returns NO_ACK straight after its single
        ' polling pass.
        Return CAN_SEND_RESULT.NO_ACK
    End Function
End Module
