' Writes the controller's display font data into its flash over the shared serial or USB link. The
' flash areas are the 12x12 glyph table, the list of Unicode codes in use, the menu string table
' and the other characters. Every flash step goes through ReadWriteZiKu: function 9 carries
' operation 0 (unlock), 1 (erase) or 2 (lock) in its length field, and function 10 writes data.
' WriteFlashZK does no unlock or erase of its own, so it relies on ClrFlashZK having run first.
' The ZK shared fields carry text and flags between calls, and any failed step sets Common.WorkNum
' to 0 and leaves the routine.
Option Compare Text
''' 字库及文字下载（功能码 9/10），各控制器共用，经同一个 Modbus 主站收发。
Partial Public Class Common

    Structure ZK
        ''' <summary>
        ''' WriteUcode stores the character count one register above this one, at 20001, with
        ''' function 6.
        ''' </summary>
        Const ChineseUcodeRead_Addr As UInt64 = 20000 '读取汉字编码起始地址20000-0000-4E20
        Const StringPosition_Addr As UInt64 = &H8038000  '显示文字位置地址
        Const ChineseUcodeWrite_Addr As UInt64 = &H803C000 '汉字编码写入起始地址
        Const ChinesePoint_Addr As UInt64 = &H803C800 '134465536
        Const OtherChar_Addr As UInt64 = &H803E800  '134473728
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WriteOther As Boolean = False
        Public Shared MenuString As String '菜单用到的所有汉字
        Public Shared StrWord As String '控制屏用到的所有汉字
        Public Shared StrWordUcode As String '控制屏用到的所有汉字编码unicode
        Public Shared StrDefaultNum As UInt16
        Public Shared ByteNum As String = "" '写入的一个个8位2进制数
        Public Shared ZK_Num_FixedHZ As Integer '固定屏占用过的字数
        Public Shared ZK_Num_CountHZ As Integer 'count屏占用过的字数
        Public Shared WStrWordUcodeFlag As Boolean   '将StrWordUcode 写入flash，重置过要重写1次
        Public Shared WriteNewChinese As Boolean    '有新汉字要写
        Public Shared WritingLang As Boolean        '正在写语言包
        Public Shared WritingZK As Boolean          '正在写字库flag
        Public Shared LanguagePath As String        '语言包存放路径
        Public Shared LanguageNameStr As String     '语言包进度条显示的名称
        Public Shared NowWriteZK As Boolean

        ''' <summary>
        ''' A Visual Basic structure must declare at least one instance member, and every other
        ''' member here is Shared or Const.
        ''' </summary>
        Dim Reserve As Integer
    End Structure


    '清除原有的字库 2k 的整数倍
    Public Shared Sub ClrFlashZK()
        Dim i As Integer

        If ZK.WriteNewChinese Then
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁", False)
            ' The 0 passed as ByteLen is the operation code: function 9 with 0 unlocks the area
            ' starting at this address.
            If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr, 0) = False Then Common.WorkNum = 0 : Exit Sub

            For i = 0 To 4
                ' When StrDefaultNum is above 256, the first three 2 KB pages (6 KB) are left as
                ' they are and only pages 3 and 4 are erased. Otherwise all five pages (10 KB)
                ' from ChinePoint_Addr are erased.
                If ZK.StrDefaultNum > 256 And i < 3 Then
                Else
                    Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除", False)
                    Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除&H803C800 + " & i & " 后2k ", False)
                    If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr + (2048 * i), 1) = False Then Common.WorkNum = 0 : Exit Sub
                End If
            Next

        ElseIf ZK.WriteOther Then
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁", False)
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 0) = False Then Common.WorkNum = 0 : Exit Sub
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除", False)
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 1) = False Then Common.WorkNum = 0 : Exit Sub

        End If


    End Sub

    Public Shared Sub WriteFlashZK()
        Dim i As UInt16
        ZK.NowWriteZK = True
        If ZK.WriteNewChinese Then      '新汉字需要重新写汉字库


            ZK.ByteNum = ""

            ' With StrDefaultNum at 256 or more, the first 256 characters of StrWord are skipped,
            ' since their glyphs sit in the 6 KB that ClrFlashZK kept. Each remaining character
            ' adds 48 hex digits (24 bytes). For example, 300 characters give 44 glyphs, which is
            ' 2112 hex digits.
            For i = 1 To Len(ZK.StrWord)

                If ZK.StrDefaultNum >= 256 And i <= 256 Then
                Else

                    ZK.ByteNum += GetZiku(AscW(Mid(ZK.StrWord, i, 1)))
                    Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff ").ToString & "发现新字 " & Mid(ZK.StrWord, i, 1), False)
                End If
            Next

            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写汉字", False)
            If ZK.StrDefaultNum >= 256 Then
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK写入起始&H803C800 + 6k ", False)
            Else
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK写入起始&H803C800 ", False)
            End If
            ' The length is in bytes, half the hex-digit count. With the default block kept,
            ' writing starts 6 KB in, which is exactly 256 glyphs of 24 bytes. The 2112-digit
            ' example writes 1056 bytes there, which ReadWriteZiKu sends in 240-byte packets.
            If ReadWriteZiKu(0, 10, IIf(ZK.StrDefaultNum >= 256, ZK.ChinesePoint_Addr + 6 * 1024, ZK.ChinesePoint_Addr), Len(ZK.ByteNum) / 2, ZK.ByteNum) = False Then Common.WorkNum = 0 : Exit Sub

            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写汉字加锁", False)



            ' Locks the same pages that ClrFlashZK erased, using the same skip test.
            For i = 0 To 4
                If ZK.StrDefaultNum > 256 And i < 3 Then
                Else
                    Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除", False)
                    If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr + (2048 * i), 2) = False Then Common.WorkNum = 0 : Exit Sub
                End If
            Next


        ElseIf ZK.WriteOther Then  '七段码显示用到的数字字符

            ' This branch sends ByteNum as it stands; this routine does not fill it for the
            ' other-characters case.
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写字符", False)
            If ReadWriteZiKu(0, 10, ZK.OtherChar_Addr, Len(ZK.ByteNum), ZK.ByteNum) = False Then Common.WorkNum = 0 : Exit Sub

            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写字符加锁", False)
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 2) = False Then Common.WorkNum = 0 : Exit Sub

        End If
        ' Reached only when every call succeeded. The early exits leave NowWriteZK True and
        ' ByteNum filled.
        ZK.ByteNum = ""
        ZK.NowWriteZK = False
    End Sub

    ''' <summary>
    ''' Returns the 24-byte 12x12 glyph of one UTF-16 code as 48 hex digits, rows in order. A blank
    ''' glyph of 48 zeros is returned for codes below &amp;H3000, for a code past the end of the
    ''' file, when the file is missing (after a message box) and on any exception.
    ''' </summary>
    Public Shared Function GetZiku(ByVal StrUcode As UInt16) As String
        Dim mFileBytes() As Byte    ' 用于存储文件内容的字节数组
        Dim mBytes() As Byte
        Dim mbytesbuff() As Byte
        Dim strZK(), strByte() As String
        Dim sBuilderTemp As New System.Text.StringBuilder
        ReDim strZK(47)
        ReDim strByte(47)
        ReDim mbytesbuff(23)
        Dim i As Integer = 0
        Try
            '*************先判断该字符是不是已经在字库里面**********************
            If StrUcode = &H2103 Then
                GetZiku = "020502F804020202040E8000000000000102020202010000" '如果需要加入其它符号，请自行修改
                Exit Function
            Else
                If StrUcode = &H2109 Then
                    GetZiku = "0609090601FF212173070000000000000407040000000000"
                    Exit Function
                End If
            End If

            Dim CharHigh8 As Byte = CByte((StrUcode And &HFF00) / 256 And &HFF) '取高 8位
            Dim CharLow8 As Byte = CByte(StrUcode And &HFF) '取低 8位
            If StrUcode < &H3000 Then
                GetZiku = "000000000000000000000000000000000000000000000000"
                Exit Function
            End If
            ' The font file starts at code &H3000 with 24 bytes per glyph. For example, &H4E00
            ' gives (&H4E00 - &H3000) * 24 = 7680 * 24 = 184320.
            Dim CharOffectAddr As UInt32 = (StrUcode - &H3000) * 24 '（12288）计算该文字在字库里面的偏移量,如果使用12*12点的需要这样 
            Dim filename As String = Application.StartupPath & "\hzk12f.dat"
            If System.IO.File.Exists(filename) = True Then
                '文件存在
            Else
                MsgBox(Info(info_Text.缺少字库文件_请与厂家联系))      '如果文件名不存在，就报错
                GetZiku = "000000000000000000000000000000000000000000000000"
                Exit Function
            End If
            '*************从字库文件中读取出该文字的点阵，并转化为点阵代码字符串**********************
            Dim CharFileSize As Long
            ' The whole font file is read on every call, once per character converted.
            Dim fs As New System.IO.FileStream(filename, IO.FileMode.Open, System.IO.FileAccess.Read)
            CharFileSize = fs.Length
            ReDim mFileBytes(CharFileSize - 1)
            fs.Read(mFileBytes, 0, mFileBytes.Length)
            '在这里读取文件的内容
            fs.Close()

            If CharOffectAddr < mFileBytes.Length Then
                ReDim mBytes(23)
                For i = 0 To 23                '屏 12 * 12  点阵  按行排列 24字节
                    mbytesbuff(i) = mFileBytes(CharOffectAddr + i)
                    mBytes(i) = mFileBytes(CharOffectAddr + i)
                Next
                For k As Byte = 0 To 23   '点阵的顺序
                    ' Hex gives one digit for bytes below 16, so a zero is prepended to keep two
                    ' digits per byte.
                    If Len(Hex(mBytes(k))) = 1 Then     '转换成16进制字符串
                        sBuilderTemp.Append("0" + Hex(mBytes(k)))
                    ElseIf Len(Hex(mBytes(k))) = 2 Then
                        sBuilderTemp.Append(Hex(mBytes(k)))
                    End If
                Next
                GetZiku = sBuilderTemp.ToString
            Else
                GetZiku = "000000000000000000000000000000000000000000000000"
            End If

        Catch ex As Exception
            GetZiku = "000000000000000000000000000000000000000000000000"
        End Try



    End Function

    ''' <summary>
    ''' Writes the character count, then every character of StrWord as a little-endian UTF-16 code,
    ''' into the code area. Afterwards it clears WStrWordUcodeFlag and requests ComCmd.ReadUcode. An
    ''' empty StrWord skips the flash steps but still does both.
    ''' </summary>
    Public Shared Sub WriteUcode()
        Dim i, k As Integer
        Dim charnum As String

        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode写入汉字的个数", False)
        ReadWriteData(0, 6, 20001, Len(ZK.StrWord), 0, -1, 100)

        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode写Ucode码", False)
        ZK.StrWordUcode = ""
        charnum = ""
        For i = 1 To Len(ZK.StrWord)
            ' Pads the code to four hex digits and swaps the bytes so the low byte goes first. For
            ' example, U+4E2D gives "4E2D", which becomes "2D4E".
            charnum = Right("0000" & Hex(AscW(Mid(ZK.StrWord, i, 1))), 4)
            charnum = Right(charnum, 2) & Left(charnum, 2)
            ZK.StrWordUcode += charnum
        Next
        If Len(ZK.StrWordUcode) > 0 Then

            ' k is the number of 2 KB pages to erase, rounded up. For example, 1500 characters
            ' make 3000 bytes: 3000 \ 2048 = 1, the remainder is non-zero, so k = 2.
            k = (Len(ZK.StrWordUcode) / 2) \ 2048
            If (Len(ZK.StrWordUcode) / 2 Mod 2048) <> 0 Then k += 1

            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode解锁", False)

            If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr, 0) = False Then Common.WorkNum = 0 : Exit Sub

            For i = 0 To k - 1
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode擦除", False)
                If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr + i * 2048, 1) = False Then Common.WorkNum = 0 : Exit Sub
            Next


            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode写数据", False)
            If ReadWriteZiKu(0, 10, ZK.ChineseUcodeWrite_Addr, Len(ZK.StrWordUcode) / 2, ZK.StrWordUcode) = False Then
                MsgBox(Info(info_Text.写入数据失败))
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff@@@@@@@@@@@@@@@@@@@@@@@@").ToString & "WriteUcode写入数据失败", False)

                Common.WorkNum = 0 : Exit Sub
            End If
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode加锁", False)
            If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr, 2) = False Then Common.WorkNum = 0 : Exit Sub
        End If
        ZK.WStrWordUcodeFlag = False
        Common.ComCmd.ReadUcode = True
    End Sub

    Public Shared Sub WriteFlashString()
        Dim i As Integer
        Dim CountNum As Integer
        ' The Integer assignment rounds Len/2/2048 to nearest. For example, 3000 bytes give 1.46,
        ' so CountNum is 1. The remainder is non-zero, so pages 0 and then page 1 are erased.
        CountNum = Len(ZK.MenuString) / 2 / 2048
        If (Len(ZK.MenuString) / 2 Mod 2048) = 0 Then

            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 0) = False Then Common.WorkNum = 0 : Exit Sub

            For i = 0 To CountNum - 1
                If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + i * 2048, 1) = False Then Common.WorkNum = 0 : Exit Sub
            Next
        Else
            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 0) = False Then Common.WorkNum = 0 : Exit Sub

            For i = 0 To CountNum - 1
                If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + i * 2048, 1) = False Then Common.WorkNum = 0 : Exit Sub
            Next

            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + (CountNum - 0) * 2048, 1) = False Then Common.WorkNum = 0 : Exit Sub

        End If

        ' Written in one call after the erase; ReadWriteZiKu splits it into packets. No lock step
        ' follows here.
        If ReadWriteZiKu(0, 10, ZK.StringPosition_Addr, Len(ZK.MenuString) / 2, ZK.MenuString) = False Then
            MsgBox(Info(info_Text.写入数据失败))
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff@@@@@@@@@@@@@@@@@@@@@@@@").ToString & "WriteFlashString写入数据失败", False)
            Common.WorkNum = 0 : Exit Sub
        End If

        ' The only routine here that ends by resetting the progress bar and showing the completion
        ' message.
        ProgressBarShow(-1)
        MsgBox(Info(info_Text.模块配置写入完成))
        ZK.ByteNum = ""
    End Sub

    '字库操作：FunNum = 9 解锁/擦除/加锁，FunNum = 10 写数据，分包发送并校验返回
    Public Shared Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0") As Boolean
        ' Sends a function 9 or 10 request in packets and waits for each reply, giving True only
        ' when the last packet was answered. Com_Hold is held True for the whole transfer.
        ' ComData_Err is left as the opposite of the result.
        Common.debugPrint("#######字库操作", False)
        Dim SendBytes() As Byte
        Dim SendLen, j, MaxLen, Offset As UInt16
        Dim Success As Boolean
        Dim RetryNum As Byte
        Dim StartTicks As Long

        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr, False)
        ReDim SendBytes(0)
        ' The three retries are shared by all packets of one call and are not reset when a packet
        ' succeeds.
        RetryNum = 3
        Offset = 0
        On Error GoTo Err_Pt
        Common.Com_Hold = True
        Do
            ' Each packet moves the bar by 3 while a language string is being written and by 5
            ' otherwise, until the bar reaches 95.
            If Common.ProBarCurrentValue < 95 Then
                If Common.ComCmd.WriteLangString Then
                    ProgressBarShow(Common.ProBarCurrentValue + 3)
                Else
                    ProgressBarShow(Common.ProBarCurrentValue + 5)
                End If
            End If
            MaxLen = 240
            ' USB reports carry at most 52 data bytes, and the address and YzCode are forced to 0.
            ' Serial packets carry up to 240. For example, 500 bytes over serial go as 240, 240
            ' and 20 at offsets 0, 240 and 480.
            If Common.USB_Com Then
                MaxLen = 52
                Addr = 0
                Common.YzCode = 0
            End If
            If ByteLen > MaxLen Then
                SendLen = MaxLen
            Else
                SendLen = ByteLen
            End If

            Do
                Success = False
                If Common.Com_Err Then Exit Do
                ' Function 9 frame: address, function, 32-bit start address high byte first,
                ' 16-bit operation or length, then CRC low byte and high byte.
                If FunNum = 9 Then
                    ReDim SendBytes(9)
                    SendBytes(0) = Addr
                    SendBytes(1) = FunNum
                    SendBytes(2) = StartAddr >> 24
                    SendBytes(3) = (StartAddr >> 16) And &HFF
                    SendBytes(4) = (StartAddr >> 8) And &HFF
                    SendBytes(5) = StartAddr And &HFF
                    SendBytes(6) = SendLen >> 8
                    SendBytes(7) = SendLen And &HFF
                    Common.CRCH = &HFF
                    Common.CRCL = &HFF
                    For j = 0 To 7
                        Common.Calc_CRC(SendBytes(j))
                    Next
                    SendBytes(8) = Common.CRCL
                    SendBytes(9) = Common.CRCH
                ElseIf FunNum = 10 Then
                    ReDim SendBytes(7 + SendLen + 1)
                    SendBytes(0) = Addr
                    SendBytes(1) = FunNum
                    SendBytes(2) = (StartAddr + Offset) >> 24
                    SendBytes(3) = ((StartAddr + Offset) >> 16) And &HFF
                    SendBytes(4) = ((StartAddr + Offset) >> 8) And &HFF
                    SendBytes(5) = (StartAddr + Offset) And &HFF
                    SendBytes(6) = SendLen
                    For j = 0 To SendLen - 1
                        SendBytes(7 + j) = CByte("&h" & ByteStr.Substring(2 * j + Offset * 2, 2))
                    Next
                    Common.CRCH = &HFF
                    Common.CRCL = &HFF
                    For j = 0 To 6 + SendLen
                        Common.Calc_CRC(SendBytes(j))
                    Next
                    SendBytes(7 + SendLen) = Common.CRCL
                    SendBytes(8 + SendLen) = Common.CRCH
                End If
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(Common.USB_Com, "USB", "COM") & "发送数据" & vbTab & SharedFun.ByteArray2HexString(SendBytes), False)
                If Common.USB_Com Then
                    If USB_HID.WriteReport(SendBytes) = 0 Then
                        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败", False)
                        Exit Do
                    End If
                Else
                    Common.COM.WriteTimeout = 1000
                    Common.COM.ReadTimeout = 2000
                    Common.COM.DiscardOutBuffer()
                    Common.COM.DiscardInBuffer()
                    Common.COM.Write(SendBytes, 0, SendBytes.Length)
                End If

                ' The buffer is reused for the reply, which is expected to be 10 bytes for
                ' function 9 and 9 bytes for function 10.
                If FunNum = 9 Then
                    ReDim SendBytes(9)
                ElseIf FunNum = 10 Then
                    ReDim SendBytes(8)
                End If
                StartTicks = Now.Ticks
                If Common.USB_Com Then
                    Dim UsbRxdTimeout As Boolean = False
                    Do
                        If USB_HID.ReadReport(SendBytes) Then Exit Do
                        ' 20,000,000 ticks of 100 ns is 2 seconds. A timeout costs one retry, and
                        ' Continue Do sends the same packet again.
                        If Now.Ticks - StartTicks > 20000000 Then
                            Common.debugPrint("接收超时", False)
                            UsbRxdTimeout = True
                            Exit Do
                        End If
                    Loop
                    If UsbRxdTimeout Then
                        RetryNum -= 1
                        If RetryNum <= 0 Then Exit Do
                        Continue Do
                    End If
                Else
                    ' Waits until exactly the expected number of bytes is waiting. A longer reply
                    ' therefore runs into the timeout and counts as a failed try.
                    Do While Common.COM.BytesToRead <> SendBytes.Length
                        If Now.Ticks - StartTicks > 20000000 Then
                            Common.debugPrint("接收超时", False)
                            Exit Do
                        End If
                    Loop
                    If Common.COM.BytesToRead = SendBytes.Length Then
                        Common.COM.Read(SendBytes, 0, SendBytes.Length)
                    Else
                        RetryNum -= 1
                        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                        If RetryNum <= 0 Then Exit Do
                        Continue Do
                    End If
                End If

                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & SharedFun.ByteArray2HexString(SendBytes), False)
                Common.CRCH = &HFF
                Common.CRCL = &HFF
                ' The CRC is computed over everything but the last two bytes of the reply.
                For j = 0 To SendBytes.Length - 3
                    Common.Calc_CRC(SendBytes(j))
                Next
                ' For function 10, any reply of full length counts as success without the CRC
                ' being compared.
                If FunNum = 10 Then
                    Success = True
                    Exit Do
                End If
                If SendBytes(SendBytes.Length - 2) = Common.CRCL And SendBytes(SendBytes.Length - 1) = Common.CRCH Then
                    Success = True
                    Exit Do
                End If
                RetryNum -= 1
                If RetryNum <= 0 Then Exit Do
            Loop

            ' A failed packet ends the transfer, and the packets after it are never sent.
            If Not Success Then Exit Do
            If ByteLen <= MaxLen Then Exit Do
            Offset += MaxLen
            ByteLen -= MaxLen
        Loop
' Runtime errors jump here with Success as it stood, so an error during a transfer gives False.
Err_Pt:
        If Not Success Then
            Common.ComData_Err = True
        Else
            Common.ComData_Err = False
        End If
        Common.Com_Hold = False
        Return Success
    End Function

End Class
