' Moves register, coil and flash data between this program and a controller over a serial port,
' USB HID or a TCP client, using Modbus-RTU-style frames sealed with the CRC-16 that Calc_CRC and
' ShiftR compute. It also holds small conversion, display and password helpers. ReadWriteData and
' ReadWritePic both split a request into chunks and send each one. They wait for the reply using
' Tmr_Rxd as a shared one-shot timeout, check the CRC and retry, then record the outcome in
' ComData_Err and clear Com_Hold. Read results are packed as 16-bit words into Common.InData,
' which callers such as ReadModulePassword read right after a successful call, and WritePicture
' drives ReadWritePic through a fixed command sequence.
Imports System.Threading
Imports System.Text
Imports NorleNix.Common
Imports NorleNix.PicDefine

''' <summary>
''' Every wait in this module shares Tmr_Rxd and Tmr_Rxd_Flag, so two exchanges running at once
''' would disturb each other's timeouts.
''' </summary>
Module Common_HBCU300
    '------------------------------------------
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValueStart As Int32 = -1, Optional ByVal BarValueEnd As Int32 = 100 _
                                 ) As Boolean
        '写功能码量小值如下：FunNum =6    
        '发送：11 06 1FA5 0001 9312
        '返回：11 06 1FA5 0001 9312
        debugPrint("#############800" & COM.BaudRate)
        ' ReadWriteData sends one request per chunk, waits for and verifies the reply, and unpacks
        ' its payload into Common.InData at the chunk's offset. It returns True only if the last
        ' chunk passed its check. ProgressNum starts at 0 and is only used for the progress bar.
        Dim ProgressNum As Integer


        Dim OutData() As Byte '输出数据
        ' Number of payload bytes expected in the reply, excluding address, function code, byte
        ' count and CRC.
        Dim TempSL2 As UInt16   '记录有效的数据长度
        Dim RetryNum As Int16  '重试次数
        Dim L As Int64
        ' Keeps the original total length, because DataLeng shrinks chunk by chunk and progress
        ' needs the full size as its denominator.
        Dim PackageBytes As UInt16  '一次请求数的字数
        Dim TempSLIndex As UInt16   '记录有效的数据的索引

        Dim TempByteNum As UInt16       'BytepNUM
        Dim Temp As UInt16
        Dim ResultOK As Boolean     '操作结果
        ' Index in the reply frame where payload bytes begin: 3 after address, function and byte
        ' count, or 4 for the echoed value of functions 5 and 6.
        Dim DataStartIndex As Byte   '有效数据的起始地址

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)

        TempSLIndex = 0

        TempSL2 = 0
        DataStartIndex = 3

        PackageBytes = DataLeng
        ' Any runtime error, such as a closed port or an index out of range, jumps to comerr,
        ' which reports failure through ComData_Err.
        On Error GoTo comerr
        ' Com_Hold stays True for the whole exchange and is cleared at comerr.
        Com_Hold = True
        ' The retry budget is set once per call and is not reset between chunks, so all chunks
        ' share the 1 or 3 attempts.
        If TestConnect = True Then
            RetryNum = 1
        Else
            RetryNum = 3
        End If

        Do
            ' USB chunks hold at most 93 words and other links 120. Over USB the address byte is
            ' replaced by a rolling sequence number 1..255, and after 255 it wraps back to 1.
            If USB_Com = True Then
                Temp = 93
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                Temp = 120
            End If
            ' Only function 3 is split at request time; for other codes the whole DataLeng goes
            ' into one request.
            If DataLeng > Temp And FunNum = 3 Then
                TempByteNum = Temp
            Else
                TempByteNum = DataLeng
            End If
            '让所有读数据的进度条每次加7
            If ComCmd.ReadEventLog Then
                If ProgressNum < 90 Then
                    ProgressNum = ProgressNum + 7
                Else
                    ProgressNum = 96
                End If
                WorkMain_HBCU300.SetProgressBarValue(ProgressNum)
            Else

                If BarValueStart >= 0 And BarValueEnd <= 100 Then
                    ' Linear share of the caller's range: with start 0, end 100, 240 words in
                    ' total and 120 already read, the bar shows 50.
                    ProgressNum = (((BarValueEnd - BarValueStart) * TempSLIndex) / PackageBytes) + BarValueStart

                    WorkMain_HBCU300.SetProgressBarValue(ProgressNum)
                End If
            End If
            Do
                If RetryNum < 3 Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & RetryNum)
                End If
                ResultOK = False
                If Com_Err = True Then
                    GoTo comerr
                End If
                If USB_Com = False And TCP_IP = True Then
                    If TCPClient IsNot Nothing AndAlso Not TCPClient.Connected Then
                        GoTo comerr '断开连接 
                    End If
                End If

                ' Function 6 always takes the automatic reply length, whatever ByteNum the caller
                ' passed.
                If FunNum = &H6 Then
                    ByteNum = 0
                End If
                ' ByteNum becomes the full expected reply length in bytes. A nonzero caller value
                ' is kept, and only the payload size and its start index are derived from it.
                If ByteNum = 0 Then
                    '自动计算
                    If FunNum = &H1 Then
                        If TempByteNum <= 8 Then
                            ByteNum = 6
                        ElseIf TempByteNum > 8 And TempByteNum <= 16 Then
                            ByteNum = 7
                        Else
                            ' Coil replies carry one bit per coil, rounded up to whole bytes, plus
                            ' 5 framing bytes. For example, 20 coils give 2 + 1 + 5 = 8 bytes, of
                            ' which 3 are payload.
                            ByteNum = (TempByteNum \ 8) + IIf(TempByteNum Mod 8 <> 0, 1, 0) + 5
                        End If
                        TempSL2 = ByteNum - 5
                        DataStartIndex = 3
                    ElseIf FunNum = &H3 Or FunNum = &H4 Then
                        ' Register replies carry two bytes per word. For example, 10 words give 25
                        ' bytes with 20 bytes of payload.
                        ByteNum = (TempByteNum * 2) + 5
                        TempSL2 = ByteNum - 5
                        DataStartIndex = 3
                    ElseIf FunNum = &H5 Then
                        ' Functions 5 and 6 echo the 8-byte request. The 2 payload bytes are the
                        ' echoed value at index 4.
                        ByteNum = 8
                        TempSL2 = ByteNum - 6
                        DataStartIndex = 4
                    ElseIf FunNum = &H6 Then
                        ByteNum = 8
                        TempSL2 = ByteNum - 6
                        DataStartIndex = 4
                    End If
                ElseIf FunNum = &HC Then
                    TempSL2 = ByteNum - 4
                    DataStartIndex = 2
                Else
                    TempSL2 = ByteNum - 5
                    DataStartIndex = 3
                End If
                ' Request frame: address, function, 16-bit start address and 16-bit count, both
                ' high byte first, then the CRC low byte first.
                ReDim OutData(7)
                OutData(0) = Addr
                OutData(1) = FunNum

                OutData(2) = CUShort((StartAddr + TempSLIndex)) >> 8
                OutData(3) = CUShort((StartAddr + TempSLIndex)) And &HFF
                OutData(4) = TempByteNum >> 8
                OutData(5) = TempByteNum And &HFF
                ' The CRC starts from 0xFFFF and runs over the six header bytes.
                CRCH = 255
                CRCL = 255
                Calc_CRC(OutData(0))
                Calc_CRC(OutData(1))
                Calc_CRC(OutData(2))
                Calc_CRC(OutData(3))
                Calc_CRC(OutData(4))
                Calc_CRC(OutData(5))
                OutData(6) = CRCL
                OutData(7) = CRCH
                If TCP_IP = False Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(USB_Com = True, "USB", "COM") & "发送数据" & Chr(9) & ByteArray2HexString(OutData))
                End If

                If USB_Com = True Then
                    If USB_HID.WriteReport(OutData) = 0 Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败")
                        GoTo comerr
                    End If
                Else
                    If TCP_IP = False Then
                        debugPrint("发送波特率" & COM.BaudRate)
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        ' Stale bytes are dropped first so that the exact-count check below sees
                        ' only this reply.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(OutData, 0, 8)
                    Else

                        If TCPClient Is Nothing Then
                            GoTo comerr '断开连接
                        End If


                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & vbTab & "TCP_IP发送数据" & vbTab & "起始地址：" & CStr(StartAddr + TempSLIndex) & "功能码：" & CStr(FunNum) & "数据长度：" & TempByteNum)
                        ' The TCP client builds its own frame from these fields. This code then
                        ' waits up to 5 s for the client to report a completed read.
                        TCPClient.WriteAsyncData(Addr, CUShort(StartAddr + TempSLIndex), TempByteNum, FunNum, Nothing)

                        Tmr_Rxd_Flag = False
                        Tmr_Rxd.Interval = 5000
                        Tmr_Rxd.Enabled = True
                        While Not Tmr_Rxd_Flag
                            If TCPClient IsNot Nothing AndAlso TCPClient.ReadSuccess Then
                                OutData = TCPClient.ReadData
                                Exit While
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End While

                        ' On a TCP timeout one retry is used, and Continue Do restarts the inner
                        ' loop, which resends the same chunk.
                        If Tmr_Rxd_Flag = True Then
                            RetryNum -= 1
                            If RetryNum <= 0 Then
                                GoTo comerr
                            End If
                            Continue Do
                        Else
                            Tmr_Rxd.Enabled = False
                        End If

                    End If


                End If
                ' With no known reply length, for example an unlisted function code and no
                ' ByteNum, the call returns right after sending without reading a reply.
                If ByteNum = 0 Then
                    ReadWriteData = ResultOK
                    Exit Function
                End If
                If TCP_IP = False Then
                    ReDim OutData(0 To ByteNum - 1)
                End If

                ' The 2110 ms timeout starts before a fixed pause of about 110 ms, during which
                ' the UI keeps running, so the reply has time to arrive.
                L = Now.Ticks
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2110
                Tmr_Rxd.Enabled = True
                Do While True
                    ' 11000000 \ 10 = 1,100,000 ticks of 100 ns, which is 110 ms.
                    If Now.Ticks - L > 11000000 \ 10 Then
                        Exit Do
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Loop
                ' If the USB timeout passes without a report, this branch does not retry by
                ' itself; the CRC check below decides.
                If USB_Com = True Then
                    While Tmr_Rxd_Flag = False
                        If USB_HID.ReadReport(OutData) = True Then
                            Exit While
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                ElseIf TCP_IP = False Then
                    While Tmr_Rxd_Flag = False
                        ' The serial reply is accepted only when exactly ByteNum bytes are
                        ' waiting.
                        If COM.BytesToRead = ByteNum Then
                            Exit While
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False

                    ' The count is checked again because the loop also ends when the timer fires.
                    ' A short reply uses one retry and resends the chunk.
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(OutData, 0, ByteNum)
                    Else
                        RetryNum -= 1
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据")
                        If RetryNum <= 0 Then
                            GoTo comerr
                        End If
                        Continue Do
                    End If

                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & Chr(9) & ByteArray2HexString(OutData))

                If RetryNum < 3 Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData的ReTryNum值是" & RetryNum)
                End If

                ' The CRC runs over everything except the last two bytes, which must equal CRCL
                ' then CRCH.
                If USB_Com = True Or TCP_IP = False Then
                    CRCH = 255
                    CRCL = 255
                    Dim t As UInt16
                    For t = 0 To ByteNum - 3
                        Calc_CRC(OutData(t))
                    Next t
                    If TempSL2 > 1 Then
                        ' InData is resized before the CRC check, so a failed reply still grows
                        ' the array. Each pair of payload bytes becomes one word, high byte first.
                        ' For example, payload 01 02 03 04 at offset 0 gives InData(0) = &H0102
                        ' and InData(1) = &H0304.
                        ReDim Preserve Common.InData((TempSL2 + 1) \ 2 - 1 + TempSLIndex)
                        If OutData(ByteNum - 2) = CRCL And OutData(ByteNum - 1) = CRCH Then
                            For t = 0 To TempSL2 - 1 Step 2
                                Common.InData(t / 2 + TempSLIndex) = OutData(t + DataStartIndex)
                                ' With an odd byte count, the last word holds the single remaining
                                ' byte without shifting.
                                If t + 1 < TempSL2 Then Common.InData(t / 2 + TempSLIndex) = (Common.InData(t / 2 + TempSLIndex) << 8) + OutData(t + DataStartIndex + 1)
                            Next t
                            ResultOK = True
                        End If
                    ElseIf TempSL2 = 1 Then
                        ' A single payload byte, such as one to eight coils, is stored alone in
                        ' InData(0).
                        ReDim Preserve Common.InData(0)
                        If OutData(ByteNum - 2) = CRCL And OutData(ByteNum - 1) = CRCH Then
                            Common.InData(0) = OutData(DataStartIndex)
                            ResultOK = True
                        End If
                    End If
                ElseIf TCP_IP = True Then
                    ' The TCP client returns only the payload starting at index 0, so this path
                    ' does no CRC check and always counts as success.
                    ReDim Preserve Common.InData((TempSL2 + 1) \ 2 - 1 + TempSLIndex)
                    Dim t As UInt16
                    For t = 0 To TempSL2 - 1 Step 2
                        Common.InData(t \ 2 + TempSLIndex) = OutData(t)
                        If t + 1 < TempSL2 Then Common.InData(t \ 2 + TempSLIndex) = (Common.InData(t \ 2 + TempSLIndex) << 8) + OutData(t + 1)
                    Next t
                    ResultOK = True
                End If


                If ResultOK Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功")
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败#######################################################################################################################")
                End If

                If ResultOK Then
                    Exit Do
                End If
                ' A failed check uses one retry, and the inner loop sends the same chunk again.
                RetryNum -= 1
                If RetryNum <= 0 Then
                    GoTo comerr
                End If
            Loop
            ' Move to the next chunk. For example, reading 250 words over serial sends 120 words
            ' at StartAddr, 120 at StartAddr+120 and 10 at StartAddr+240. ByteNum is reset so each
            ' chunk's reply length is recalculated.
            If DataLeng > Temp And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then
                TempSLIndex += Temp
                DataLeng -= Temp
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Reached after the last chunk or on any failure; ComData_Err holds the inverse of the result.
comerr:
        If Not ResultOK Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False

        ReadWriteData = ResultOK
    End Function
    ''' <summary>
    ''' Adds one byte to the CRC kept in CRCH:CRCL. The byte is XORed into the low half, then the
    ''' 16-bit value is shifted right eight times, and the reflected polynomial 0xA001 is XORed in
    ''' each time a 1 bit falls out. This is the Modbus CRC-16.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim TempI As Int32
        CRCL = CRCL Xor Va

        For TempI = 0 To 7
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next TempI

    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit. The low bit of VH moves into the top bit of
    ''' VL, and the low bit of VL is lost.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ &H2
        If (VH And 1) = 1 Then
            VL = VL Or &H80
        End If
        VH = VH \ &H2
    End Sub

    ''' <summary>
    ''' One-shot timeout shared by every wait in this module. System.Timers.Timer raises Elapsed on
    ''' a pool thread, and the waiting loops see it only through Tmr_Rxd_Flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer

    ''' <summary>
    ''' Set by Tmr_Rxd_Tick. Each wait must clear it and re-enable the timer before polling.
    ''' </summary>
    Public Tmr_Rxd_Flag As Boolean


    ''' <summary>
    ''' Disables the timer on its first tick so each arming fires only once.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False

    End Sub
    ''' <summary>
    ''' Reads the bits of a UInt32 as a two's-complement Int32; for example, 4294967294 becomes -2.
    ''' </summary>
    Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= (2 ^ 31) Then
            Cint32 = Data - (2 ^ 32)
        Else
            Cint32 = Data
        End If
    End Function

    ''' <summary>
    ''' Reads a UInt16 as a signed value: 65535 becomes -1, and values below 32768 are unchanged.
    ''' </summary>
    Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then
            Cint16 = Data - 65536
        Else
            Cint16 = Data
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint16: -1 becomes 65535.
    ''' </summary>
    Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Cuint16 = 65536 + Data
        Else
            Cuint16 = Data
        End If
    End Function

    ''' <summary>
    ''' Writes each byte as two uppercase hex digits after a space, so {&amp;H11, &amp;H6} gives "
    ''' 11 06". Nothing or an empty array gives "".
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data As Byte()) As String
        Dim resultStr As String = "", hexStr As String = ""
        Dim dataCur As Byte
        If (Not data Is Nothing) AndAlso data.Length > 0 Then
            For Each dataCur In data
                hexStr = Hex(dataCur)
                If hexStr.Length = 1 Then
                    hexStr = "0" & hexStr
                End If
                resultStr = resultStr & " " & hexStr

            Next
        End If
        Return resultStr
    End Function

    Public Enum ReadRCCResult
        遥调遥控使能 = 0
        遥控不使能 = 1
        遥调不使能 = 2
        遥调遥控不使能 = 3
        通讯失败 = 4
    End Enum

    ''' <summary>
    ''' Picks the entry for the current language. Only the Chinese array's length is checked, and
    ''' past it "******" is returned.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String(), ByVal Index As Integer)
        If Index > Str_C.Length - 1 Then
            Return "******"
        End If
        If Language = _Language.简体中文 Then
            Return Str_C(Index)
        ElseIf Language = _Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If

    End Function
    '--------------------------------
    '   开机界面操作功能码&H9
    '--------------------------------
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0", Optional ByVal BarValueStart As Int32 = -1, Optional ByVal BarValueEnd As Int32 = 100 _
                                 ) As Boolean
        ' ReadWritePic sends function 9 or &HA frames with a 32-bit address, and for &HA it also
        ' sends data bytes taken from the hex string ByteStr. The data is split into chunks, and
        ' each reply is checked before the next chunk is sent. It returns True when the last chunk
        ' succeeds.
        Dim ProgressNum As UInt16


        Dim OutData() As Byte '输出数据
        Dim Temp_DL As UInt16   '索引
        Dim Sl2 As UInt16    '记录有效的数据长度
        Dim RetryNum As Byte
        Dim L As Int64
        Dim TempI As UInt16
        debugPrint("#######开机界面操作")
        Dim TotalDL As Integer
        Dim TempByteLen As Integer      '控制进度条

        Dim Sl1 As UInt16
        Dim PackageBytes As UInt16      '一次请求数的字数
        Dim TempSLIndex As UInt16 '记录有效的数据的索引
        Dim DataStartIndex As Byte '有效数据的起始地址
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr)

        ReDim OutData(0)
        Temp_DL = 0
        ' Three attempts in total for the whole call, shared by all chunks.
        RetryNum = 3
        DataStartIndex = 3
        Sl1 = 0
        Temp_DL = 52
        TempSLIndex = 0
        TotalDL = ByteLen
        TempByteLen = 0

        ' Kept for the progress ratio, while ByteLen shrinks with each chunk.
        PackageBytes = ByteLen
        On Error GoTo comerr
        Com_Hold = True


        Do

            If ComCmd.WritePicture = True Then
            End If
            ' Chunks are 240 bytes, or 52 over USB. USB also forces the address byte and the
            ' shared sequence YzCode to 0.
            Temp_DL = 240
            If USB_Com = True Then
                Temp_DL = 52
                Addr = 0
                YzCode = 0
            End If
            ' Sl2 is this chunk's length: the smaller of what remains and the chunk size.
            If ByteLen > Temp_DL Then
                Sl2 = Temp_DL
            Else
                Sl2 = ByteLen
            End If
            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                ProgressNum = (((BarValueEnd - BarValueStart) * TempSLIndex) / PackageBytes) + BarValueStart
                WorkMain_HBCU300.SetProgressBarValue(ProgressNum)
            End If
            Do
                ComCmd.WritePicture = False
                If Com_Err = True Then
                    GoTo comerr
                End If
                If USB_Com = False And TCP_IP Then
                    If TCPClient IsNot Nothing AndAlso TCPClient.Connected = False Then
                        GoTo comerr
                    End If
                End If

                ' Function 9 frame: address, function, 32-bit StartAddr high byte first, 16-bit
                ' length, CRC. This gives 10 bytes.
                If FunNum = &H9 Then
                    ReDim OutData(9)
                    OutData(0) = Addr
                    OutData(1) = FunNum
                    OutData(2) = StartAddr >> 24
                    OutData(3) = (StartAddr >> 16) And &HFF
                    OutData(4) = (StartAddr >> 8) And &HFF
                    OutData(5) = (StartAddr) And &HFF
                    OutData(6) = CUShort(Sl2) >> 8
                    OutData(7) = Sl2 And &HFF
                    CRCH = 255
                    CRCL = 255
                    For TempI = 0 To 7
                        Calc_CRC(OutData(TempI))
                    Next TempI
                    OutData(8) = CRCL
                    OutData(9) = CRCH
                ElseIf FunNum = &HA Then
                    ReDim OutData(6 + Sl2 + 1 + 1)
                    OutData(0) = Addr
                    OutData(1) = FunNum
                    OutData(2) = (StartAddr + TempSLIndex) >> 24
                    OutData(3) = ((StartAddr + TempSLIndex) >> 16) And &HFF
                    OutData(4) = ((StartAddr + TempSLIndex) >> 8) And &HFF
                    OutData(5) = ((StartAddr + TempSLIndex)) And &HFF
                    OutData(6) = Sl2
                    If Sl2 = 0 Then
                        OutData(7) = "&h" & ByteStr.Substring(2 * TempSLIndex, 2)
                    ElseIf Sl2 >= 1 Then
                        For TempI = 0 To Sl2 - 1
                            ' Each data byte is parsed from two hex characters of ByteStr at twice
                            ' its absolute index. For example, at offset 240 the first byte of the
                            ' chunk comes from characters 480 and 481.
                            OutData(7 + TempI) = "&h" & ByteStr.Substring(2 * TempI + TempSLIndex * 2, 2)
                        Next
                    End If
                    CRCH = 255
                    CRCL = 255
                    For TempI = 0 To 6 + Sl2
                        Calc_CRC(OutData(TempI))
                    Next TempI
                    OutData(7 + Sl2) = CRCL
                    OutData(8 + Sl2) = CRCH
                End If
                ' From the second chunk on, the bar shows the share already sent. For example,
                ' with 1000 bytes in total and 760 left, it shows 24.
                If TotalDL <> 0 And TotalDL <> ByteLen Then
                    TempByteLen = 100 - ((ByteLen * 100 / TotalDL))
                    WorkMain_HBCU300.SetProgressBarValue(TempByteLen)
                    debugPrint("ByteLen数值" & ByteLen)
                    debugPrint("TotalDL数值" & TotalDL)
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & Chr(9) & ByteArray2HexString(OutData))

                If USB_Com = True Then
                    If USB_HID.WriteReport(OutData) = 0 Then
                        GoTo comerr
                    End If
                Else
                    If TCP_IP = False Then
                        debugPrint("发送波特率" & COM.BaudRate)

                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(OutData, 0, OutData.Length)

                    Else
                        If TCPClient Is Nothing Then
                            GoTo comerr
                        End If


                        ' TCP sends are spaced by at least 100 ms.
                        System.Threading.Thread.Sleep(100) '发送间隔不宜太短
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic" & vbTab & "TCP_IP发送数据" & vbTab & "起始地址：" & StartAddr + TempSLIndex & "功能码：" & CStr(FunNum) & "数据长度：" & Sl2)
                        TCPClient.WriteAsyncData(Addr, StartAddr + TempSLIndex, Sl2, FunNum, OutData)

                        ' Over TCP no reply is awaited for function 10; for other codes the wait
                        ' is up to 5 s, and a timeout resends the chunk.
                        If FunNum <> 10 Then
                            Tmr_Rxd_Flag = False
                            Tmr_Rxd.Interval = 5000
                            Tmr_Rxd.Enabled = True
                            While Not Tmr_Rxd_Flag
                                If TCPClient IsNot Nothing AndAlso TCPClient.ReadSuccess Then
                                    OutData = TCPClient.ReadData
                                    Exit While
                                End If
                                System.Windows.Forms.Application.DoEvents()
                            End While

                            If Tmr_Rxd_Flag = True Then
                                RetryNum -= 1
                                If RetryNum <= 0 Then
                                    GoTo comerr
                                End If
                                Continue Do
                            Else
                                Tmr_Rxd.Enabled = False
                            End If
                        Else
                            Tmr_Rxd.Enabled = False
                        End If

                    End If

                End If

                ' Serial and USB replies are expected to be 10 bytes for function 9 and 9 bytes
                ' for function &HA.
                If TCP_IP = False Then
                    If FunNum = &H9 Then
                        ReDim OutData(9)
                    ElseIf FunNum = &HA Then
                        ReDim OutData(8)
                    End If

                End If

                L = Now.Ticks

                If USB_Com = True Then
                    Dim UsbRxdTimeout As Boolean = False
                    ' USB polls ReadReport for up to 2 s (2 × 10^7 ticks). A timeout uses one
                    ' retry and resends.
                    Do
                        If USB_HID.ReadReport(OutData) = True Then
                            ' A report whose bytes 1 to 6 are all zero is read once more after 200
                            ' ms, and the second read is kept whatever it holds.
                            If OutData(1) = 0 And OutData(2) = 0 And OutData(3) = 0 And OutData(4) = 0 And OutData(5) = 0 And OutData(6) = 0 Then
                                Thread.Sleep(200)

                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic 收到全0数据, 则等待200ms再接收一次")
                                USB_HID.ReadReport(OutData)
                            End If

                            Exit Do
                        ElseIf Now.Ticks - L > 10000000 * 2 Then
                            debugPrint("接收超时")
                            UsbRxdTimeout = True
                            Exit Do
                        End If

                    Loop
                    If UsbRxdTimeout Then
                        RetryNum -= 1
                        If RetryNum <= 0 Then GoTo comerr
                        Continue Do
                    End If
                ElseIf TCP_IP = False Then
                    ' Unlike ReadWriteData, this serial wait spins for up to 2 s without DoEvents,
                    ' so the UI does not repaint meanwhile.
                    While COM.BytesToRead <> OutData.Length
                        If Now.Ticks - L > 10000000 * 2 Then
                            debugPrint("接收超时")
                            Exit While
                        End If
                    End While

                    If COM.BytesToRead = OutData.Length Then
                        COM.Read(OutData, 0, OutData.Length)
                    Else
                        RetryNum -= 1
                        If RetryNum <= 0 Then
                            GoTo comerr
                        End If
                        Continue Do
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic收到数据" & Chr(9) & ByteArray2HexString(OutData))

                ' Function 10 replies and all TCP replies count as success without a CRC check.
                If FunNum = 10 Or TCP_IP Then
                    ReadWritePic = True
                    Exit Do
                Else
                    ' Function 9 replies over serial or USB must carry a CRC over all bytes but
                    ' the last two, low byte first.
                    CRCH = 255
                    CRCL = 255
                    For TempI = 0 To OutData.Length - 3
                        Calc_CRC(OutData(TempI))
                    Next TempI

                    If OutData(OutData.Length - 2) = CRCL And OutData(OutData.Length - 1) = CRCH Then
                        ReadWritePic = True
                        Exit Do
                    Else
                        ' A CRC mismatch uses one retry, and the inner loop resends the same
                        ' frame.
                        RetryNum -= 1
                        If RetryNum <= 0 Then
                            GoTo comerr
                        End If
                    End If
                End If
            Loop
            ' Move to the next chunk: the offset advances by the chunk size, and the remaining
            ' length shrinks by the same amount.
            If ByteLen > Temp_DL Then
                TempSLIndex += Temp_DL
                ByteLen -= Temp_DL
            Else
                Exit Do
            End If

        Loop

' ReadWritePic is still False here unless a reply was accepted, so any jump here reports an error
' through ComData_Err.
comerr:
        If Not ReadWritePic Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function
    ''' <summary>
    ''' Bit D of Data, taken modulo 16. For example, Data = 5 and D = 2 gives True, and D = 18 gives
    ''' the same result.
    ''' </summary>
    Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        '判断第D位是0还是1，D=0时，判断D0;D=1时，判断D1;
        BitState = IIf(((Data >> (D Mod 16)) And 1) = 1, True, False)
    End Function
    ''' <summary>
    ''' Shows the closed or open switch image according to bit N1 of real-time word N.
    ''' </summary>
    Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox)

        If BitState(Define_HBCU300.RealTimeByteData(N), N1) = True Then
            Pic.Image = My.Resources.开关_合

        Else
            Pic.Image = My.Resources.开关_断
        End If

    End Sub

    ''' <summary>
    ''' A set bit shows the lit LED image and makes the box visible. A clear bit shows the gray
    ''' image if IsShow is set, otherwise it hides the box.
    ''' </summary>
    Sub SetLedOutPut(ByVal OptionValue As UInt16, ByVal OutPutType As UInt16, ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)

        If BitState(Define_HBCU300.RealTimeByteData(N), N1) = True Then
            Pic.Visible = True

            Pic.Image = My.Resources.LED亮

        ElseIf IsShow = True Then
            Pic.Image = My.Resources.LED_Gray
        Else
            Pic.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Converts PicData to hex text and sends it to the controller through a fixed sequence of
    ''' ReadWritePic calls, stopping at the first failure. The bar is reset to 0 at the start and
    ''' receives -1 at the end.
    ''' </summary>
    Function WritePicture() As Boolean
        WorkMain_HBCU300.SetProgressBarValue(0)
        Dim TempStr As String = ""
        Dim RowNum As Integer
        Dim ColNum As Integer
        ' Row by row, each byte becomes two hex digits, so a 2×3 array gives 12 characters, that
        ' is 6 bytes.
        For RowNum = 0 To PicData.GetLength(0) - 1
            For ColNum = 0 To PicData.GetLength(1) - 1
                TempStr = TempStr & Right("0" & Hex(PicData(RowNum, ColNum)), 2)
            Next
        Next
        ' Function 9 at &H803F000, first with length 0 and then with length 1, with a 100 ms pause
        ' after each call. Then the data is written with function &HA, and finally function 9 is
        ' sent at &H803F800 with length 2.
        If ReadWritePic(ModAddr, &H9, &H803F000, 0, "0", -1, 100) = False Then
            Return False
        End If

        ' Tmr_Rxd is used here only as a 100 ms delay while the UI keeps running.
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        While Tmr_Rxd_Flag = False
            System.Windows.Forms.Application.DoEvents()
        End While
        Tmr_Rxd.Enabled = False
        If ReadWritePic(ModAddr, &H9, &H803F000, 1, "0", -1, 100) = False Then
            Return False
        End If
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        While Tmr_Rxd_Flag = False
            System.Windows.Forms.Application.DoEvents()
        End While
        Tmr_Rxd.Enabled = False
        ' The byte count is half the hex string length, and ReadWritePic splits it into chunks.
        If ReadWritePic(ModAddr, &HA, &H803F000, Len(TempStr) / 2, TempStr, -1, 100) = False Then
            Return False
        End If

        While Tmr_Rxd_Flag = False
            System.Windows.Forms.Application.DoEvents()
        End While
        Tmr_Rxd.Enabled = False
        If ReadWritePic(ModAddr, &H9, &H803F800, 2, "0", -1, 100) = False Then
            Return False
        End If

        WorkMain_HBCU300.SetProgressBarValue(-1)

        Return True
    End Function

    ''' <summary>
    ''' Shows the password dialog, owned by Frm_MDI, only for OperatePower 0 or 2. The dialog result
    ''' is not used here.
    ''' </summary>
    Sub ShowPassWordInPutAdjust() ' 控制器模拟量校准
        If OperatePower = 0 Or OperatePower = 2 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)

        End If

    End Sub


    ''' <summary>
    ''' Returns True without asking when OperatePower is not 0 or 2. Otherwise it returns True only
    ''' if the dialog ends with OK.
    ''' </summary>
    Function showPassWordInput() As Boolean
        Dim IsOkShow As Boolean = True
        If OperatePower = 0 Or OperatePower = 2 Then
            inPw.TopMost = True
            IsOkShow = (inPw.ShowDialog() = Windows.Forms.DialogResult.OK)
        End If
        Return IsOkShow
    End Function

    ''' <summary>
    ''' Asks for the password only when OperatePower is 0, and ignores the result.
    ''' </summary>
    Sub ShowPassWordInPutClearHistory() ' 请输入密码强制清空记录
        If OperatePower = 0 Then
            inPw.TopMost = True

            inPw.ShowDialog(Frm_MDI)

        End If

    End Sub
    ''' <summary>
    ''' Cuts the sender's Text, accessed late-bound, so that it fits MaxByte bytes in the system
    ''' default encoding. Without a cut, the caret moves to the end; after a cut it is left where it
    ''' is.
    ''' </summary>
    Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim n As Integer
        Dim TempI As Integer
        If Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            ' Prefix lengths are tried from half of MaxByte upward. The first prefix that reaches
            ' MaxByte exactly is kept; one that overshoots drops its last character. For example,
            ' with MaxByte 20, "a" followed by double-byte characters gives 19 bytes at 10
            ' characters and 21 at 11, so 10 characters are kept.
            For TempI = Int(MaxByte / 2) To MaxByte
                n = Encoding.Default.GetBytes(Left(sender.Text, TempI)).Length
                If n = MaxByte Then
                    sender.Text = Left(sender.Text, TempI)
                    Exit Sub
                ElseIf n > MaxByte Then
                    sender.Text = Left(sender.Text, TempI - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

    ''' <summary>
    ''' Returns the info_Text entry for the current language, with English for any language other
    ''' than the two Chinese ones.
    ''' </summary>
    Function Info(ByVal inftxt As ParaSet_HBCU300.info_Text) As String
        If Language = _Language.简体中文 Then
            Return ParaSet_HBCU300.info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return ParaSet_HBCU300.info_Text_TW(inftxt)
        Else
            Return ParaSet_HBCU300.info_Text_E(inftxt)
        End If
    End Function

    Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' 读取控制器参数密码, 与软件密码不一致时需要输入密码
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one word at register 2001 with function 3. ReadWriteData leaves the value in
        ' InData(0).
        If ReadWriteData(ModAddr, &H3, 2001, 1, 0, -1, 100) = False Then
            Return ReadPWResult.通讯失败
        Else
            Define_HBCU300.ContrPassword = Common.InData(0)

            ' If it differs from SoftPassword, the InPW dialog decides: OK counts as correct, and
            ' anything else as wrong. A matching password needs no dialog.
            If Define_HBCU300.ContrPassword <> SoftPassword Then
                Dim Pw As New InPW

                If Pw.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End If

            Return ReadPWResult.密码正确
        End If
    End Function

    Public Sub RestoreInitPassword()

    End Sub

    ''' <summary>
    ''' One child node of "BMU数据" per BMU of the count RealTimeData(104) (at most 32, the BMUs
    ''' FrmBmuDetail knows); its Tag is the BMU index FrmBmuDetail shows.
    ''' </summary>
    Public Sub UpdateBAUTreeNode()
        If Tree Is Nothing Then Exit Sub
        ' Tree nodes may only be changed on the UI thread, so a call from another thread is sent
        ' there and this call returns.
        If Tree.InvokeRequired Then
            Tree.Invoke(New MethodInvoker(AddressOf UpdateBAUTreeNode))
            Exit Sub
        End If
        ' The parent node is searched for by key throughout the whole tree. Without it nothing
        ' changes, and its old children are replaced on every call.
        Dim found() As TreeNode = Tree.Nodes.Find("BMU数据", True)
        If found.Length = 0 Then Exit Sub
        found(0).Nodes.Clear()
        ' A count of 0 or less leaves the parent empty. For example, a count of 3 adds BMU1 to
        ' BMU3 with Tags 0 to 2.
        For i As Integer = 1 To Math.Min(CInt(Define_HBCU300.RealTimeData(104)), 32)
            found(0).Nodes.Add("BMU" & i, "BMU" & i).Tag = i - 1
        Next
    End Sub
End Module
