' Helpers for talking to the module and for the screens that show its state. Frames get a CRC
' built up in the global CRCH/CRCL pair by Calc_CRC and ShiftR, and both halves must be reset to
' &HFF before each frame. ReadWritePic sends such frames over USB reports, a serial port or a TCP
' client, split into packets and retried. WritePicture drives it in a fixed four-step order.
' Tmr_Rxd and Tmr_Rxd_Flag form a one-shot timeout that each waiter clears, arms and polls, and
' Language chooses among three parallel text tables.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.PicDefine
Public Module Common_HBMU300
    Public HBMU300Cmd As Cmd
    ''' <summary>
    ''' 接收通讯超时定时器
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Folds one byte into the 16-bit CRC in CRCH:CRCL. The byte is XORed into the low half, then
    ''' eight shift rounds XOR in the reflected polynomial &amp;HA001 whenever the bit shifted out
    ''' is 1, which is the CRC-16 of Modbus RTU. Callers append CRCL before CRCH.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        CRCL = CRCL Xor Va
        Dim i As Integer = 0
        Do
            If CRCL And 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1

            Else
                ShiftR(CRCH, CRCL)
            End If
            i += 1
        Loop While i <= 7
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit and carries bit 0 of VH into bit 7 of VL, so
    ''' VH=&amp;H01, VL=&amp;H02 becomes VH=&amp;H00, VL=&amp;H81.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If VH And 1 Then
            VL = VL Or &H80
        End If
        VH = VH \ 2
    End Sub

    ''' <summary>
    ''' Fires once per arming and raises the flag that waiting loops poll while calling DoEvents.
    ''' Waiters clear the flag and set Interval before enabling, because a flag left True from an
    ''' earlier timeout would end the wait at once.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd.Enabled = False
        Tmr_Rxd_Flag = True
    End Sub

    ''' <summary>
    ''' Reads the bit pattern as two's complement, so values from 2^31 up lose 2^32: &amp;HFFFFFFFF
    ''' gives -1.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If (Data >= 2 ^ 31) Then
            Cint32 = Data - 2 ^ 32
        Else
            Cint32 = Data
        End If
    End Function

    ''' <summary>
    ''' 16-bit version of the same: &amp;HFFFE (65534) minus &amp;H10000 gives -2.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If (Data >= &H8000) Then
            Cint16 = Data - &H10000
        Else
            Cint16 = Data
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint16, so -2 becomes 65534.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Cuint16 = &H10000 + Data
        Else
            Cuint16 = Data
        End If
    End Function

    ''' <summary>
    ''' Each byte becomes a space followed by two uppercase hex digits, so {&amp;H0A, &amp;HFF}
    ''' gives " 0A FF" with a leading space. Nothing or an empty array gives "".
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data As Byte()) As String
        Dim str As String = ""
        Dim strByte As String = ""
        If (data Is Nothing = False AndAlso data.Length > 0) Then
            '遍历数组
            For Each i As Byte In data
                strByte = Hex$(i)
                If strByte.Length = 1 Then
                    strByte = "0" + strByte
                End If
                str = str + " " + strByte
            Next
        End If
        Return str
    End Function

    ''' <summary>
    ''' Index is checked only against Str_C, so Str_TW and Str_E need at least as many entries. Past
    ''' that end the result is "******", and any Language other than the two Chinese ones gets
    ''' English.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String(), ByVal Index As Integer)
        If Index > Str_C.Length - 1 Then
            Return "******"
        Else
            If Language = Common._Language.简体中文 Then
                Return Str_C(Index)
            ElseIf Language = Common._Language.繁体中文 Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        End If
    End Function

    ''' <summary>
    ''' 读写图片显示信息
    ''' </summary>
    ''' <param name="FunNum">功能码 9写图片</param>
    ''' <param name="StartAddr">起始地址</param>
    ''' <param name="ByteLen">字节数</param>
    ''' <param name="ByteStr">数据内容</param>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0", Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        ' FunNum 9 sends one 10-byte frame carrying StartAddr and ByteLen as a 16-bit value.
        ' FunNum 10 sends ByteLen bytes parsed from the hex string ByteStr, two characters per
        ' byte, in packets each addressed at StartAddr plus the bytes already sent. Com_Hold stays
        ' True for the whole call.
        debugPrint("#######开机界面操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr, False)
        Dim tempValue As UInt16
        Dim WPTotalDL As UInt16
        Dim sndData As Byte()
        Dim i As UInt16 = 0
        Dim CurPackageNum As UInt16
        Dim j As UInt16 = 0
        Dim Tmr As Long
        ' One retry budget for the whole call, not per packet. Each timeout or CRC mismatch on any
        ' packet takes one, and the third failure ends the transfer.
        Dim tryCount1 As Byte = 3
        Dim tryCount2 As Byte = 3
        Dim DelayCount As UShort = 0
        Dim PicPackageSize As UShort = 52
        Dim TotalDL As UShort = 0
        Dim TotalDLTotalCount As Integer
        Dim ReadWriteSuccess As Boolean
        Dim ProgressBarValue As Integer = 0
        ReDim sndData(0)
        ' These keep the original length, while ByteLen counts down and TotalDL counts the bytes
        ' already sent.
        WPTotalDL = ByteLen
        TotalDLTotalCount = ByteLen
        ' A runtime error, such as a bad hex pair in ByteStr, jumps to Err_Pt, which still
        ' releases Com_Hold.
        On Error GoTo Err_Pt
        Com_Hold = True
        Do
            ' Packets are 240 bytes, or 52 over USB, where Addr and YzCode are also forced to 0. A
            ' ByteLen of 300 over serial therefore goes out as 240 then 60 bytes.
            PicPackageSize = 240
            If USB_Com = True Then
                PicPackageSize = 52
                Addr = 0
                YzCode = 0
            End If
            If ByteLen > PicPackageSize Then
                CurPackageNum = PicPackageSize
            Else
                CurPackageNum = ByteLen
            End If

            ' Runs only when the caller passes a range, since the default start of -1 skips it.
            ' With range 20..80 and 120 of 240 bytes sent, the bar is 60*120/240+20 = 50.
            If BarValueStart >= 0 And BarValueEnd <= 100 Then
                tempValue = (BarValueEnd - BarValueStart) * TotalDL / WPTotalDL + BarValueStart
                WorkMain_HBMU300.SetProgressBarValue(tempValue)
            End If

            ' Each pass is one attempt at the current packet. Continue While resends it, Exit
            ' While accepts it and Exit Do abandons the transfer.
            While True
                Common.ComCmd.WritePicture = False
                If Com_Err = True Then
                    Exit Do
                End If
                If (USB_Com = False And TCP_IP) Then
                    If TCPClient Is Nothing = False Then
                        If TCPClient.Connected = False Then Exit Do
                    End If
                End If

                ' Address, function, StartAddr big-endian in 4 bytes, count big-endian in 2 bytes,
                ' then CRC low and high over bytes 0 to 7.
                If FunNum = 9 Then
                    ReDim sndData(9)
                    sndData(0) = Addr
                    sndData(1) = FunNum
                    sndData(2) = StartAddr >> 24
                    sndData(3) = (StartAddr >> 16) And &HFF
                    sndData(4) = (StartAddr >> 8) And &HFF
                    sndData(5) = StartAddr And &HFF
                    sndData(6) = CurPackageNum >> 8
                    sndData(7) = CurPackageNum And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For i = 0 To 7
                        Calc_CRC(sndData(i))
                    Next
                    sndData(8) = CRCL
                    sndData(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' A frame of 9+n bytes: address, function, StartAddr+TotalDL big-endian, a
                    ' one-byte count, the data, then CRC over bytes 0 to 6+n. For the second
                    ' packet of 300 bytes, n=60 and the data comes from ByteStr characters 480 to
                    ' 599.
                    ReDim sndData(6 + CurPackageNum + 1 + 1)
                    sndData(0) = Addr
                    sndData(1) = FunNum
                    sndData(2) = (StartAddr + TotalDL) >> 24
                    sndData(3) = ((StartAddr + TotalDL) >> 16) And &HFF
                    sndData(4) = ((StartAddr + TotalDL) >> 8) And &HFF
                    sndData(5) = (StartAddr + TotalDL) And &HFF
                    sndData(6) = CurPackageNum
                    If CurPackageNum = 0 Then
                        sndData(7) = CByte("&h" & ByteStr.Substring(2 * TotalDL, 2))
                    ElseIf CurPackageNum >= 1 Then
                        For i = 0 To CurPackageNum - 1
                            sndData(7 + i) = CByte("&h" & ByteStr.Substring(2 * i + TotalDL * 2, 2))
                        Next
                    End If

                    CRCH = &HFF
                    CRCL = &HFF
                    For i = 0 To 6 + CurPackageNum
                        Calc_CRC(sndData(i))
                    Next
                    sndData(7 + CurPackageNum) = CRCL
                    sndData(8 + CurPackageNum) = CRCH

                End If
                ' From the second packet on, this shows the share already sent, so 60 bytes left
                ' of 300 gives 100-6000/300 = 80.
                If (TotalDLTotalCount <> 0 And TotalDLTotalCount <> ByteLen) Then
                    ProgressBarValue = CInt(100 - (ByteLen * 100) / TotalDLTotalCount)
                    WorkMain_HBMU300.SetProgressBarValue(ProgressBarValue)
                    debugPrint("ByteLen数值" & ByteLen, False)
                    debugPrint("TotalDL数值" & TotalDLTotalCount, False)
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(sndData), False)
                If USB_Com = True Then
                    If WriteReport(sndData) = 0 Then
                        Exit Do
                    End If
                Else
                    If TCP_IP = False Then
                        debugPrint("发送波特率" & COM.BaudRate, False)
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        ' Clears both buffers so stale bytes are not counted as this reply.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(sndData, 0, sndData.Length)
                    Else
                        If TCPClient Is Nothing Then Exit Do
                        Threading.Thread.Sleep(100)
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic" & vbTab & "TCP_IP发送数据" & vbTab & "起始地址：" & StartAddr + TotalDL & "功能码：" & FunNum & "数据长度：" & CurPackageNum, False)
                        TCPClient.WriteAsyncData(Addr, StartAddr + TotalDL, CurPackageNum, FunNum, sndData)

                        ' Over TCP, FunNum 10 packets are not waited on. Other packets wait up to
                        ' 5000 ms for TCPClient.ReadSuccess, and a timeout costs one retry.
                        If FunNum <> 10 Then
                            Tmr_Rxd_Flag = False
                            Tmr_Rxd.Interval = 5000
                            Tmr_Rxd.Enabled = True
                            Do While Tmr_Rxd_Flag = False
                                If TCPClient Is Nothing = False Then
                                    If TCPClient.ReadSuccess = True Then
                                        sndData = TCPClient.ReadData
                                        Exit Do
                                    End If
                                End If
                                Application.DoEvents()
                            Loop
                            If Tmr_Rxd_Flag = True Then
                                tryCount1 -= 1
                                If tryCount1 <= 0 Then
                                    Exit Do
                                Else
                                    Continue While
                                End If
                            End If
                        End If
                        Tmr_Rxd.Enabled = False
                    End If
                End If
                ' For serial and USB, the buffer is resized to the expected reply length: 10 bytes
                ' for FunNum 9, 9 bytes for FunNum 10.
                If TCP_IP = False Then
                    If FunNum = 9 Then
                        ReDim sndData(9)
                    ElseIf FunNum = 10 Then
                        ReDim sndData(8)
                    End If
                End If
                ' Now.Ticks counts 100 ns units, so &H1312D00 (20,000,000) ticks is 2 seconds.
                Tmr = Now.Ticks
                If USB_Com = True Then
                    Dim UsbRxdTimeout As Boolean = False
                    Do
                        If ReadReport(sndData) = True Then
                            ' If reply bytes 1 to 6 are all zero, the reply is read once more
                            ' after 200 ms and that second read is kept.
                            If (sndData(1) = 0) And (sndData(2) = 0) And (sndData(3) = 0) And (sndData(4) = 0) And (sndData(5) = 0) And (sndData(6) = 0) Then
                                Threading.Thread.Sleep(200)
                                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic 收到全0数据, 则等待200ms再接收一次", False)
                                ReadReport(sndData)
                            End If
                            Exit Do
                        Else
                            If Now.Ticks - Tmr > &H1312D00 Then
                                debugPrint("接收超时", False)
                                UsbRxdTimeout = True
                                Exit Do
                            End If
                        End If
                    Loop
                    If UsbRxdTimeout = True Then
                        tryCount1 -= 1
                        If tryCount1 <= 0 Then
                            ReadWriteSuccess = False
                            Exit Do
                        Else
                            Continue While
                        End If
                    End If
                Else
                    If TCP_IP = False Then
                        ' Waits until exactly the expected length is buffered, or 2 seconds pass.
                        ' A short reply costs one retry.
                        Do Until COM.BytesToRead = sndData.Length
                            If Now.Ticks - Tmr > &H1312D00 Then
                                debugPrint("接收超时", False)
                                Exit Do
                            End If
                        Loop
                        If COM.BytesToRead = sndData.Length Then COM.Read(sndData, 0, sndData.Length) Else tryCount1 -= 1 : If tryCount1 <= 0 Then Exit Do Else Continue While
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic收到数据" & vbTab & ByteArray2HexString(sndData), False)
                ' FunNum 10 replies and every TCP reply are accepted unchecked. Only FunNum 9 over
                ' serial or USB gets the CRC check below.
                If (FunNum = 10 Or TCP_IP = True) Then
                    ReadWriteSuccess = True
                    Exit While
                End If

                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To (sndData.Length - 3)
                    Calc_CRC(sndData(i))
                Next
                If sndData(sndData.Length - 2) = CRCL And sndData(sndData.Length - 1) = CRCH Then
                    ReadWriteSuccess = True
                    Exit While
                Else
                    tryCount1 -= 1
                    If tryCount1 <= 0 Then
                        Exit Do
                    Else
                        Continue While
                    End If
                End If
            End While
            ' After an accepted packet, the loop stops if this was the last one. Otherwise the
            ' offset and remaining count move on by a full packet.
            If ByteLen <= PicPackageSize Then
                Exit Do
            Else
                TotalDL += PicPackageSize
                ByteLen -= PicPackageSize
            End If
        Loop
Err_Pt:
        ' ComData_Err mirrors the returned flag.
        If ReadWriteSuccess = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return ReadWriteSuccess
    End Function

    ''' <summary>显示位的状态，True为1，False为0</summary>
    ''' <param name="Data">源数据或寄存器的值</param>
    ''' <param name="D">位数，值为0~15位</param>
    Public Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        ' D Mod 16 keeps the shift inside the word, so D=17 tests bit 1. With Data=&H0005 and D=2,
        ' (5>>2) And 1 = 1 gives True.
        BitState = IIf(((Data >> (D Mod 16)) And &H1) = 1, True, False)
    End Function

    ''' <summary>
    ''' N must be 0 to 8, the bounds of RealTimeByteData.
    ''' </summary>
    Public Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox)
        If BitState(RealTimeByteData(N), N1) = True Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' A clear bit with IsShow shows green without touching Visible, so a box hidden earlier stays
    ''' hidden.
    ''' </summary>
    Public Sub SetLedOutPut(ByVal OptionValue As UInt16, ByVal OutPutType As UInt16, ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        If BitState(RealTimeByteData(N), N1) = True Then
            Pic.Visible = True
            Pic.Image = My.Resources.Red_ULight
        ElseIf IsShow = True Then
            Pic.Image = My.Resources.Green_Ulight
        Else
            Pic.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' 同步开机画面到模块
    ''' </summary>
    Public Function WritePicture() As Boolean
        ' The steps run in a fixed order: function 9 at &H803F000 with 0, then with 1, then
        ' function 10 writing the image there, then function 9 at &H803F800 with 2. There is a 100
        ' ms pause between steps, and the first failing step returns False with the rest unsent.
        WorkMain_HBMU300.SetProgressBarValue(0)
        Dim PicHexStr As String = ""
        Dim i As Integer
        Dim j As Integer
        ' Flattens PicData row by row, two hex digits per element. Right keeps only the low byte
        ' of any larger value.
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                PicHexStr += Right("0" & Hex(PicData(i, j)), 2)
            Next
        Next

        If ReadWritePic(ModAddr, 9, &H803F000, 0) = False Then Return False
        '需要等待一段时间
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        Do While Tmr_Rxd_Flag = False
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        If ReadWritePic(ModAddr, 9, &H803F000, 1) = False Then Return False

        '需要等待一段时间
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        Do While Tmr_Rxd_Flag = False
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        If ReadWritePic(ModAddr, 10, &H803F000, CInt(Len(PicHexStr) / 2), PicHexStr) = False Then
            Return False
        End If
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        Do While Tmr_Rxd_Flag = False
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False
        If ReadWritePic(ModAddr, 9, &H803F800, 2) = False Then Return False
        WorkMain_HBMU300.SetProgressBarValue(-1)
        Return True
    End Function

    Public Sub ShowPassWordInPutAdjust()
        If OperatePower = 0 Or OperatePower = 2 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub

    ''' <summary>
    ''' Returns True with no prompt unless OperatePower is 0 or 2; in that case it returns True only
    ''' when the dialog closes with OK.
    ''' </summary>
    Public Function showPassWordInput() As Boolean
        showPassWordInput = True
        If (OperatePower = 0 Or OperatePower = 2) Then
            inPw.TopMost = True
            showPassWordInput = (inPw.ShowDialog() = DialogResult.OK)
        End If
    End Function

    Public Sub ShowPassWordInPutClearHistory()
        If OperatePower = 0 Then
            inPw.TopMost = True
            inPw.ShowDialog(Frm_MDI)
        End If
    End Sub

    ''' <summary>
    ''' Trims the late-bound sender's Text to at most MaxByte bytes under Encoding.Default, scanning
    ''' prefixes upward from Int(MaxByte/2) characters. It keeps the first prefix of exactly MaxByte
    ''' bytes, or the prefix just before the first one that overshoots. With MaxByte 20 and twelve
    ''' two-byte characters, 10 characters are kept. The caret moves only when nothing is trimmed.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim byteCoun As Int32
        Dim i As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For i = Int(MaxByte / 2) To MaxByte
                byteCoun = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If byteCoun = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit Sub
                ElseIf byteCoun > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

    Public Function Info(ByVal inftxt As ParaSet_HBMU300.info_Text) As String
        If Language = Common._Language.简体中文 Then
            Return ParaSet_HBMU300.info_Text_C(inftxt)
        ElseIf Language = Common._Language.繁体中文 Then
            Return ParaSet_HBMU300.info_Text_TW(inftxt)
        Else
            Return ParaSet_HBMU300.info_Text_E(inftxt)
        End If
    End Function

    Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum

    Enum ReadRCCResult
        遥调遥控使能
        遥控不使能
        遥调不使能
        遥调遥控不使能
        通讯失败
    End Enum

    ''' <summary>
    ''' 读模块密码
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult

        ReadModulePassword = ReadPWResult.密码正确

    End Function

    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
    End Sub

    Structure Cmd
        Dim WriteJumpReg As UInt32
    End Structure


End Module
