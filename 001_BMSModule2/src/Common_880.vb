' Shared helpers for the BMS screens: two transfer routines send Modbus-RTU-style frames with a
' CRC-16 over a serial port or USB HID, wait for a fixed-length reply and retry; the rest handle
' language lookup, time formatting, bit-driven LED pictures, password prompts and text length
' limits. ReadWriteData reads or writes 16-bit registers, splits long reads into chunks and
' collects the words into the shared InData array. ReadWritePic pushes hex-encoded bytes in
' chunks, and WritePicture drives it through a fixed sequence of commands. Both transfers set
' Com_Hold while running, leave ComData_Err showing the outcome and use the shared CRCH/CRCL pair
' that Calc_CRC updates, so calls must not overlap.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports NorleNix.Define
Imports BMS_Module2.Define_880
Imports NorleNix.PicDefine
Imports System.Timers

Module Common_880

    ''' <summary>
    ''' Sends one 8-byte request per chunk and checks each reply's CRC. For codes 3 and 4 each
    ''' returned word lands in InData at its offset from StartAddr, and for 5 and 6 the echoed value
    ''' lands there. Returns True only if the last attempt passed its CRC check. Example over
    ''' serial: code 3 with 250 registers goes out as 100 at StartAddr, 100 at StartAddr+100 and 50
    ''' at StartAddr+200, which leaves 250 words in InData. A non-zero ByteNum fixes the reply
    ''' length instead of deriving it.
    ''' </summary>
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        debugPrint("#############880 波特率" & COM.BaudRate, False)

        '这个函数不再检查通讯，因为这些检查在读取序列里执行

        Dim recivCount As Integer
        Dim pTotalDL As UShort  '需要收发数据的总长度，用于刷新进度条


        Dim Dly As Int16
        Dim OutData() As Byte '发送数组
        Dim InDataBak() As Byte
        Dim DataLen As UShort
        Dim i, MoveNum, DL1 As UInt16
        Dim ReadOK As Boolean  '下位机的反馈包，检验成功标记
        Dim ModPos As UShort
        Dim GetNum As Byte  '从收到的包中，收到有效数据所在的开始点
        Dim start_ticks As Long

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)
        MoveNum = 0
        ModPos = 0
        '从收到的包中，收到有效数据所在的开始点
        GetNum = 3

        pTotalDL = DataLeng

        ' Any runtime error, such as a port timeout in Write or Read, jumps to Err_Pt, so
        ' ComData_Err and Com_Hold are still updated and the result is ReadOK as it stood.
        On Error GoTo Err_Pt

        Com_Hold = True

        ' Dly is one retry budget for the whole call, not per chunk. Each timeout or failed CRC
        ' uses one, and a chunk that succeeds doesn't refill it. A connection test gets one
        ' attempt, a normal call three.
        If TestConnect Then
            Dly = 1
        Else
            Dly = 3  '改成3次
        End If

        Do
            ' Over USB the address byte is replaced by a rolling counter from 1 to 255 (YzCode
            ' wraps from 255 back to 1), and the chunk limit is 93 registers instead of 100.
            If USB_Com Then
                DL1 = 93 'PC端报尾48，PS端48-1*45=3，05 3F 0030 33 06 06    这个是寄存器数量x5+3
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                DL1 = 100
            End If
            ' Only code 3 requests are cut to DL1 registers; other codes send the full count in
            ' one frame.
            If DataLeng > DL1 And FunNum = &H3 Then  '发送长度
                DataLen = DL1
            Else
                DataLen = DataLeng
            End If

            ' Event-log reads advance the bar 7 per chunk up to 91 and then hold it at 96. Other
            ' calls map the registers done so far onto BarValueStart..BarValueEnd, so 0..100 with
            ' 250 in total gives 0, 40 and 80 before the three chunks.
            If ComCmd.ReadEventLog Then

                If recivCount < 90 Then
                    recivCount += 7

                Else
                    recivCount = 96
                End If
                WorkMain_880.SetProgressBarValue(recivCount)
            ElseIf BarValueStart >= 0 And BarValueEnd <= 100 Then
                recivCount = CInt((BarValueEnd - BarValueStart) * MoveNum / pTotalDL + BarValueStart)
                WorkMain_880.SetProgressBarValue(recivCount)
            End If

            Do
                If Dly < 3 Then debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & Dly, False)

                ' This 100 ms pause comes before every send, retries included.
                System.Threading.Thread.Sleep(100)

                ReadOK = False
                If Com_Err Then Exit Do
                ' Code 6 always derives its reply length, ignoring any ByteNum passed in.
                If FunNum = 6 Then ByteNum = 0
                ' ByteNum is the reply length, ModPos the count of data bytes and GetNum their
                ' offset. For codes 3 and 4 the reply is address, function, byte count, 2 bytes
                ' per register and 2 CRC bytes, so 2 registers give ByteNum 9, ModPos 4 and GetNum
                ' 3. Codes 5 and 6 echo the 8-byte request, with the value at bytes 4 and 5. Code
                ' 1 packs 8 bits per byte, so 10 bits give 2 data bytes and ByteNum 7.
                If ByteNum = 0 Then

                    If FunNum = 1 Then
                        If DataLen <= 8 Then
                            ByteNum = 6
                        ElseIf DataLen > 8 And DataLen <= 16 Then
                            ByteNum = 7
                        Else
                            ByteNum = DataLen \ 8 + IIf(DataLen Mod 8 <> 0, 1, 0) + 5
                        End If
                        ModPos = ByteNum - 5  '校验前有效数据的长度
                        GetNum = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ByteNum = DataLen * 2 + 5
                        ModPos = ByteNum - 5
                        GetNum = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        ModPos = ByteNum - 6
                        GetNum = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        ModPos = ByteNum - 6
                        GetNum = 4
                    End If
                Else
                    ' With a caller-given length, code 12 replies are read from byte 2 with four
                    ' bytes of overhead; other codes keep the three-byte header.
                    If FunNum = 12 Then
                        ModPos = ByteNum - 4
                        GetNum = 2
                    Else
                        ModPos = ByteNum - 5
                        GetNum = 3
                    End If
                End If
                ' The start register is offset by MoveNum so each chunk continues where the last
                ' ended. The CRC starts at FFFF and is stored low byte first.
                ReDim OutData(7)
                OutData(0) = Addr
                OutData(1) = FunNum
                OutData(2) = (StartAddr + MoveNum) >> 8
                OutData(3) = (StartAddr + MoveNum) And &HFF
                OutData(4) = DataLen >> 8
                OutData(5) = DataLen And &HFF
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(OutData(0))
                Calc_CRC(OutData(1))
                Calc_CRC(OutData(2))
                Calc_CRC(OutData(3))
                Calc_CRC(OutData(4))
                Calc_CRC(OutData(5))
                OutData(6) = CRCL
                OutData(7) = CRCH
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(OutData), False)


                If USB_Com Then
                    If USB_HID.WriteReport(OutData) = 0 Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败", False)
                        Exit Do
                    End If
                Else
                    debugPrint("发送波特率" & COM.BaudRate, False)
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    ' Both buffers are emptied before writing so bytes left from an earlier
                    ' exchange aren't counted as this reply.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(OutData, 0, 8)

                End If
                ' If no reply length is known (a function code other than 1, 3, 4, 5 or 6 with
                ' ByteNum 0), this ends right after sending, through Err_Pt, and does not wait for a
                ' reply. ReadOK is False here.
                If ByteNum = 0 Then GoTo Err_Pt

                ' InDataBak is freshly zeroed on each attempt. A USB read that times out leaves
                ' zeros, which fail the CRC check below and use one retry.
                ReDim InDataBak(ByteNum - 1)
                start_ticks = Now.Ticks
                If USB_Com Then

                    ' Now.Ticks counts 100 ns steps: the report isn't read until 110 ms after
                    ' sending, and the wait ends after 1 s.
                    Do
                        If (Now.Ticks - start_ticks) > 1100000 AndAlso USB_HID.ReadReport(InDataBak) Then Exit Do
                        If (Now.Ticks - start_ticks) > 10000000 Then
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Usb超时接收", False)
                            Exit Do
                        End If
                    Loop
                Else
                    ' The serial wait lasts up to 2 s, pumping UI messages, until exactly ByteNum
                    ' bytes are buffered. On timeout it uses one retry and resends from the top of
                    ' the retry loop, pause included.
                    Do Until COM.BytesToRead = ByteNum
                        If (Now.Ticks - start_ticks) > 20000000 Then Exit Do
                        Application.DoEvents()
                    Loop
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(InDataBak, 0, ByteNum)
                    Else
                        Dly -= 1
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                        If Dly <= 0 Then
                            Exit Do
                        Else
                            Continue Do
                        End If
                    End If
                End If


                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(InDataBak), False)

                If Dly < 3 Then debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData的ReTryNum值是" & Dly, False)
                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers every byte but the last two, which must equal CRCL then CRCH.
                For i = 0 To ByteNum - 3
                    Calc_CRC(InDataBak(i))
                Next
                ' InData grows, keeping earlier chunks, to hold (ModPos+1)\2 words after MoveNum.
                ' Bytes pair up high then low, and an odd last byte stays alone in the low bits.
                ' With MoveNum 100 and ModPos 100 it grows to 150 entries and fills indices 100 to
                ' 149.
                If ModPos > 1 Then
                    ReDim Preserve InData((ModPos + 1) \ 2 - 1 + MoveNum)
                    If InDataBak(ByteNum - 2) = CRCL And InDataBak(ByteNum - 1) = CRCH Then
                        For i = 0 To ModPos - 1 Step 2
                            InData(i / 2 + MoveNum) = InDataBak(i + GetNum)
                            If i + 1 < ModPos Then InData(i / 2 + MoveNum) = (InData(i / 2 + MoveNum) << 8) + InDataBak(i + GetNum + 1)
                        Next
                        ReadOK = True
                    End If
                ElseIf ModPos = 1 Then
                    ReDim Preserve InData(0)
                    If InDataBak(ByteNum - 2) = CRCL And InDataBak(ByteNum - 1) = CRCH Then
                        InData(0) = InDataBak(GetNum)
                        ReadOK = True
                    End If
                End If

                If ReadOK Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功", False)

                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败#######################################################################################################################", False)
                End If
                If ReadOK Then Exit Do


                Dly -= 1
                If Dly <= 0 Then Exit Do
            Loop
            If Not ReadOK Then
                Exit Do
            Else

                ' Another chunk follows only while more than DL1 registers remain and the code
                ' isn't 1, 5 or 6. ByteNum is cleared so the next reply length is derived from the
                ' next chunk's count.
                If DataLeng > DL1 And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then  '发送长度
                    MoveNum += DL1
                    DataLeng -= DL1
                    ByteNum = 0
                Else
                    Exit Do
                End If

            End If
        Loop

' Reached on normal exit, in the no-reply case and on any runtime error. Com_Hold is cleared in
' every case.
Err_Pt:
        If ReadOK = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

        ReadWriteData = ReadOK

    End Function

    ''' <summary>
    ''' Picks the entry for the current Language. The bounds check uses only Str_C, so an index past
    ''' its end gives "******" in any language.
    ''' </summary>
    Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Int32)
        If Index > Str_C.Length - 1 Then
            Return "******"
        Else
            Select Case Language
                Case _Language.简体中文
                    Return Str_C(Index)
                Case _Language.繁体中文
                    Return Str_TW(Index)
                Case Else
                    Return Str_E(Index)
            End Select
        End If

    End Function

    ''' <summary>
    ''' Code 9 sends a 4-byte address and a 2-byte ByteLen in a 10-byte frame and expects a 10-byte
    ''' reply. Code 10 sends bytes read two hex digits at a time from ByteStr, in chunks of up to
    ''' 240 bytes (52 over USB), each at StartAddr plus the bytes already sent, and expects a 9-byte
    ''' reply. Returns True only if the last chunk was accepted.
    ''' </summary>
    Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal ByteLen As Int32, Optional ByVal ByteStr As String = "0", Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        debugPrint(("#######开机界面操作"), False)
        Dim recivCount As UShort
        Dim Ln As Long
        Dim OutData() As Byte '发送数组
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr, False)

        Dim i As UInt16
        ReDim OutData(0)
        Dim StartPos As UInt16
        Dim RetryNum As Byte
        Dim GetNum As Byte  '从收到的包中，收到有效数据所在的开始点
        Dim DL1 As UInt16
        Dim ReadOk As Boolean
        Dim DataLen As UInt16
        Dim Mvnum As UInt16
        Dim OutPut As UInt16
        Dim pTotalDL As UInt16
        Dim StartDL As Integer
        Dim posTemp As Integer
        StartPos = 0
        ' RetryNum counts the remaining attempts per chunk, three in all.
        RetryNum = &H3
        GetNum = &H3
        Mvnum = 0
        DL1 = &H34
        OutPut = 0
        StartDL = ByteLen
        posTemp = 0
        pTotalDL = ByteLen
        On Error GoTo Err_Pt
        Com_Hold = True

        ' RetryNum isn't reset here, so failures in earlier chunks reduce what later chunks may
        ' use.
        Do
            ReadOk = False
            DL1 = 240
            ' Over USB the address byte and YzCode are forced to 0, and chunks shrink to 52 bytes.
            If USB_Com Then
                DL1 = 52
                Addr = 0
                YzCode = 0
            End If

            If ByteLen > DL1 Then
                DataLen = DL1
            Else
                DataLen = ByteLen
            End If


            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                recivCount = CUShort((BarValueEnd - BarValueStart) * OutPut / pTotalDL + BarValueStart)
                WorkMain_880.SetProgressBarValue(recivCount)
            End If


            Do
                ComCmd.WritePicture = False

                If Com_Err Then
                    Exit Do
                End If
                If FunNum = 9 Then
                    ReDim OutData(9)
                    OutData(0) = Addr
                    OutData(1) = FunNum
                    OutData(2) = StartAddr >> 24
                    OutData(3) = (StartAddr >> 16) And &HFF
                    OutData(4) = (StartAddr >> 8) And &HFF
                    OutData(5) = StartAddr And &HFF
                    OutData(6) = DataLen >> 8
                    OutData(7) = DataLen And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For i = 0 To 7
                        Calc_CRC(OutData(i))
                    Next
                    OutData(8) = CRCL
                    OutData(9) = CRCH
                ElseIf FunNum = &HA Then
                    ReDim OutData(7 + DataLen + 1)
                    OutData(0) = Addr
                    OutData(1) = FunNum
                    OutData(2) = (StartAddr + OutPut) >> 24
                    OutData(3) = ((StartAddr + OutPut) >> 16) And &HFF
                    OutData(4) = ((StartAddr + OutPut) >> 8) And &HFF
                    OutData(5) = (StartAddr + OutPut) And &HFF
                    OutData(6) = DataLen
                    '读取写入指令内容
                    If DataLen = 0 Then
                        OutData(7) = CByte("&h" & ByteStr.Substring(2 * OutPut, 2))
                    ElseIf DataLen >= 1 Then
                        For i = 0 To DataLen - 1
                            OutData(7 + i) = CByte("&h" & ByteStr.Substring(2 * i + OutPut * 2, 2))
                        Next
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    For i = 0 To DataLen + 6
                        Calc_CRC(OutData(i))
                    Next
                    OutData(7 + DataLen) = CRCL
                    OutData(8 + DataLen) = CRCH
                End If

                '显示刷新下载进度
                If StartDL <> 0 And StartDL <> ByteLen Then

                    posTemp = CInt(100 - (ByteLen * 100) / StartDL)
                    WorkMain_880.SetProgressBarValue(posTemp)

                    debugPrint("ByteLen数值" & ByteLen, False)
                    debugPrint("TotalDL数值" & StartDL, False)
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(OutData), False)

                If USB_Com Then

                    If USB_HID.WriteReport(OutData) = 0 Then

                        Exit Do
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(OutData, 0, OutData.Length)
                End If

                ' The send buffer is reused to receive and is sized to the expected reply: 10
                ' bytes for code 9, 9 for code 10.
                If FunNum = 9 Then  '&H9 命令要有9个字节未知数据从isp返回
                    ReDim OutData(9)
                ElseIf FunNum = &HA Then
                    ReDim OutData(8)
                End If
                Ln = Now.Ticks
                If USB_Com Then
                    Dim UsbRxdTimeout As Boolean = False
                    Do
                        If USB_HID.ReadReport(OutData) Then
                            ' A report whose bytes 1 to 6 are all zero is read again after 200 ms,
                            ' and the second read is used whatever it returns.
                            If OutData(1) = 0 And OutData(2) = 0 And OutData(3) = 0 And OutData(4) = 0 And OutData(5) = 0 And OutData(6) = 0 Then
                                Threading.Thread.Sleep(200)
                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic 收到全0数据, 则等待200ms再接收一次", False)
                                '收到全0数据, 则等待200ms再接收一次
                                USB_HID.ReadReport(OutData)
                            End If
                            Exit Do
                        End If
                        ' After 2 s without a report, one retry is used and the frame is resent.
                        If Now.Ticks - Ln > 20000000 Then
                            '没有收到返回包
                            debugPrint("接收超时", False)
                            UsbRxdTimeout = True
                            Exit Do
                        End If
                    Loop
                    If UsbRxdTimeout Then
                        RetryNum -= 1
                        If RetryNum <= 0 Then Exit Do Else Continue Do
                    End If
                Else
                    ' Unlike ReadWriteData, this wait pumps no UI messages, so the window stays
                    ' unresponsive for up to 2 s.
                    Do Until COM.BytesToRead = OutData.Length
                        If Now.Ticks - Ln > 20000000 Then
                            '没有收到返回包
                            debugPrint("接收超时", False)
                            Exit Do '这句一定要
                        End If
                    Loop
                    If COM.BytesToRead = OutData.Length Then
                        COM.Read(OutData, 0, OutData.Length)
                    Else
                        RetryNum -= 1
                        If RetryNum <= 0 Then
                            Exit Do
                        Else
                            Continue Do
                        End If
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic收到数据" & vbTab & ByteArray2HexString(OutData), False)


                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To OutData.Length - 3
                    Calc_CRC(OutData(i))
                Next

                ' Code 10 replies are accepted without comparing the CRC; code 9 replies must
                ' match it.
                If FunNum = 10 Or (OutData(OutData.Length - 2) = CRCL And OutData(OutData.Length - 1) = CRCH) Then
                    ReadOk = True
                    Exit Do
                End If

                RetryNum -= 1
                If RetryNum <= 0 Then Exit Do
            Loop
            If ReadOk = False Then Exit Do
            ' Moves the hex and address offset on by one chunk until the last partial chunk has
            ' gone.
            If ByteLen > DL1 Then
                OutPut += DL1
                ByteLen -= DL1
            Else
                Exit Do
            End If
        Loop
Err_Pt:
        If ReadOk = False Then
            ComData_Err = True
        Else
            ComData_Err = False

        End If
        Com_Hold = False
        Return ReadOk
    End Function

    '通讯超时
    Public WithEvents Tmr_Rxd As New System.Timers.Timer

    ''' <summary>
    ''' Disabling the timer in its own Elapsed handler makes each enable produce one Elapsed, which
    ''' sets Tmr_Rxd_Flag. Elapsed runs on a thread-pool thread, not the UI thread.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    '获取所需文字在各国语言中的翻译
    Public Function Info(ByVal inftxt As ParaSet_880.info_Text) As String
        ' Any Language other than the two Chinese ones uses the _E table.
        Select Case Language
            Case _Language.简体中文
                Return ParaSet_880.info_Text_C(inftxt)
            Case _Language.繁体中文
                Return ParaSet_880.info_Text_TW(inftxt)
            Case Else
                Return ParaSet_880.info_Text_E(inftxt)
        End Select
    End Function
    Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Clearing first means a second call, for example after a language change, replaces the
        ' items rather than appending.
        Combo.Items.Clear()
        Select Case Language
            Case _Language.简体中文
                Combo.Items.AddRange(Str_C)
            Case _Language.繁体中文
                Combo.Items.AddRange(Str_TW)
            Case Else
                Combo.Items.AddRange(Str_E)
        End Select
    End Sub
    ''' <summary>
    ''' Scales Sec by multiple and drops zero fields below days: 3600 gives "1h ", 3725 gives "1h
    ''' 2min 5s", and 90061 gives "1d 1h 1min 1s". Fractions survive in the seconds, so Sec 125 with
    ''' multiple 0.5 gives "1min 2.5s".
    ''' </summary>
    Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim nts As Decimal = multiple * Sec
        If nts < 60 Then
            Return nts & "s"
        ElseIf nts < 3600 Then
            If nts Mod 60 = 0 Then
                Return Int(nts) \ 60 & "min "
            Else
                Return Int(nts) \ 60 & "min " & nts Mod 60 & "s"
            End If
        ElseIf nts < 86400 Then
            If Int(nts Mod 3600) \ 60 = 0 Then
                If (nts Mod 3600) Mod 60 = 0 Then
                    Return Int(nts) \ 3600 & "h "
                Else
                    Return Int(nts) \ 3600 & "h " & (nts Mod 3600) Mod 60 & "s"
                End If
            Else
                If (nts Mod 3600) Mod 60 = 0 Then
                    Return Int(nts) \ 3600 & "h " & Int(nts Mod 3600) \ 60 & "min "
                Else
                    Return Int(nts) \ 3600 & "h " & Int(nts Mod 3600) \ 60 & "min " & (nts Mod 3600) Mod 60 & "s"
                End If
            End If
        Else
            Return Int(nts) \ 86400 & "d " & Int(nts Mod 86400) \ 3600 & "h " & Int((nts Mod 86400) Mod 3600) \ 60 & "min " & ((nts Mod 86400) Mod 3600) Mod 60 & "s"


        End If
    End Function
    '获取起始值
    Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
        ' Selected maps 0 to 2, 3 to 5 and 6 to 4. Unselected maps 1 and 2 to 0, 4 to 6 and 5 to
        ' 3. Every other value comes back unchanged.
        If selected Then
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case Else
                    Return num
            End Select
        Else
            Select Case num
                Case 1
                    Return 0
                Case 2
                    Return 0
                Case 4
                    Return 6
                Case 5
                    Return 3
                Case Else
                    Return num
            End Select
        End If

    End Function
    '写入开机界面
    Function WritePicture() As Boolean
        WorkMain_880.SetProgressBarValue(0)
        Dim HexStr As String = ""
        ' Flattens PicData row by row into two hex digits per element.
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                HexStr += Right("0" & Hex(PicData(i, j)), 2)
            Next
        Next
        '1.Erase Picture Image
        If Not ReadWritePic(0, 9, &H803F000, 0, "0", -1, 100) Then Return False
        Threading.Thread.Sleep(100)

        '2.Start Erase Picture Image
        If Not ReadWritePic(0, 9, &H803F000, 1, "0", -1, 100) Then Return False


        Threading.Thread.Sleep(100)
        '3.Start Write Picture Image
        Dim StrTemp As String
        ' The first 4096 hex characters, or 2048 bytes, go to the first address, and the rest go
        ' to the second.
        StrTemp = Left(HexStr, 4096)

        If Not ReadWritePic(0, 10, &H803F000, Len(StrTemp) / 2, StrTemp, -1, 100) Then Return False
        Threading.Thread.Sleep(100)

        If Not ReadWritePic(0, 9, &H803F800, 1, "0", -1, 100) Then Return False

        '5.Start write  Part of picture
        Threading.Thread.Sleep(100)
        StrTemp = Right(HexStr, Len(HexStr) - 4096)
        If Not ReadWritePic(0, 10, &H803F800, Len(StrTemp) / 2, StrTemp, -1, 100) Then Return False

        '6.Start write  Part of picture
        Threading.Thread.Sleep(100)
        If Not ReadWritePic(0, 9, &H803F800, 2, "0", -1, 100) Then Return False
        ' −1 is passed to the bar once all six steps have succeeded; any failure returns False at
        ' once without it.
        WorkMain_880.SetProgressBarValue(-1)
        Return True
    End Function

    Sub SetLed(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' Reads bit N1 of RealTimeByteData(N). When the bit is clear, IsShow swaps in a gray image
        ' but leaves Visible as it was.
        If BitState(RealTimeByteData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        Else
            If IsShow Then
                Pic.Image = My.Resources.LED_Gray
            Else
                Pic.Visible = False
            End If

        End If
    End Sub

    Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox)
        If BitState(RealTimeByteData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' D Mod 16 wraps bit 16 back to bit 0. Example: Data 5, D 2 gives (5 &gt;&gt; 2) And 1 = 1, so
    ''' True.
    ''' </summary>
    Public Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        'd从0开始  b0--b15 地址D是数组下标以1--8代表8个元素
        Return IIf(((Data >> (D Mod 16)) And &H1) = 1, True, False)
    End Function
    '数字量输出输入
    Sub SetLedOutPut(ByVal OptionValue As UInt16, ByVal OutPutType As UInt16, ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' When OutPutType is 1 and OptionValue is 32, 47 or 48, the sense is inverted, so a clear
        ' bit lights the LED.
        If OutPutType = 1 And (OptionValue = 32 Or OptionValue = 47 Or OptionValue = 48) Then
            If Not BitState(RealTimeByteData(N), N1) Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            Else
                If IsShow Then
                    Pic.Image = My.Resources.LED_Gray
                Else
                    Pic.Visible = False
                End If

            End If
        Else
            If BitState(RealTimeByteData(N), N1) Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            Else
                If IsShow Then
                    Pic.Image = My.Resources.LED_Gray
                Else
                    Pic.Visible = False

                End If

            End If
        End If

    End Sub
    '显示密码输入框
    Sub ShowPassWordInPutAdjust()

        ' The dialog opens modally over Frm_MDI only when OperatePower is 0 or 2; the two routines
        ' below differ only in which values open it.
        If OperatePower = 0 Or OperatePower = 2 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub
    '显示密码输入框
    Sub ShowPassWordInPutClearHistory()

        If OperatePower = 0 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub
    '显示密码输入框
    Sub ShowPassWordInPutWConfig()

        If OperatePower = 0 Or OperatePower = 3 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub
    '检查写入文本字节数是否大于20
    Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Int32 = 20)

        Dim byteVal As Int32
        Dim j As Int32
        ' Counts bytes in the system default encoding. Starting at MaxByte/2 characters is enough
        ' when no character takes more than two bytes, and the first prefix that reaches or passes
        ' MaxByte sets the cut. With MaxByte 20, "a" plus 11 two-byte characters makes 19 bytes at
        ' 10 characters and 21 at 11, so the text keeps 10 characters. A cut exits before the
        ' caret move below.
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For j = CInt(Int(MaxByte / 2)) To MaxByte Step 1
                byteVal = System.Text.Encoding.Default.GetBytes(Left(sender.Text, j)).Length
                If byteVal = MaxByte Then
                    sender.Text = Left(sender.Text, j)
                    Exit Sub
                ElseIf byteVal > MaxByte Then
                    sender.Text = Left(sender.Text, j - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub
End Module
