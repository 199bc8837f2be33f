' Converts two controller description strings in Define_880.Config_string to and from register
' values in Define_880.BigConfig_3400, and collects the non-ASCII characters they use into the
' ZK.StrWord glyph list. Each string fills ten 16-bit registers (20 bytes) starting at index 15 or
' 25. ASCII bytes are stored directly, and a character found in ZK.StrWord is stored as 64000 plus
' its zero-based position there. Decoding needs the list built by encoding, since
' string_Conversion_B returns "***" while ZK.StrWord is empty. Option Compare Text makes the InStr
' searches here use text comparison.
Option Compare Text
Option Explicit On
Imports NorleNix

Module Mod_RWWord


    '第一个函数把可设定的字符串 提取出来存入 ZK.StrWord 数组，然后只用02 A8将字符串传给 下位机，可以将A8自己修改后再传下。
    Public Sub Config_string_Conversion_A()

        ' With LabelStr True, WriteZiKu only registers new glyphs in ZK.StrWord and adds nothing
        ' to ZK.MenuString; string_Conversion_A then packs the same text into registers 15 to 24.
        WriteZiKu(Define_880.Config_string.控制器描述1, True)
        string_Conversion_A(Define_880.Config_string.控制器描述1, Define_880.BigConfig_3400, 15)
        WriteZiKu(Define_880.Config_string.控制器描述2, True)
        string_Conversion_A(Define_880.Config_string.控制器描述2, Define_880.BigConfig_3400, 25)


    End Sub

    '将用户输入的DataGridstr 汉字，提取为 ZK.StrWord汉字数组，然后组合出放置进 屏中的点阵(即ZK.MenuString)，只有count才需要点阵 LabelStr = true为固定屏的字符不需要点阵
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim i, li As Integer
        Dim char_i As String
        Dim StrHex As String = ""    '每个英文对应的16进制转换后的文字
        Dim LenStr As Integer
        If Len(DataGridstr) > 0 Then
            ' Length is counted in bytes of the system default encoding, so a double-byte
            ' character counts twice toward the 20-byte limit.
            LenStr = System.Text.Encoding.Default.GetBytes(DataGridstr).Length
            Common.debugPrint("字符长度是" & LenStr, False)
            If LenStr > 20 Then '大于20个英文，以20为限值
                i = 10
                ' Grows a prefix from 10 characters until it is exactly 20 bytes, or stops one
                ' character short when a double-byte character would make it 21, so the kept text
                ' never exceeds 20 bytes.
                Do While i <= 20
                    LenStr = System.Text.Encoding.Default.GetBytes(Left(DataGridstr, i)).Length
                    If LenStr = 20 Then
                        DataGridstr = Left(DataGridstr, i) : Exit Do
                    Else
                        If LenStr > 20 Then
                            DataGridstr = Left(DataGridstr, i - 1) : Exit Do '把输入框的字符长度改为截取后的字符串长度
                        End If
                    End If
                    i += 1
                Loop
            Else                                    '小于20个英文，30个字以内
                If LabelStr = False Then
                    ' Adds 20 minus the byte count spaces; for example "AB" (2 bytes) gets 18
                    ' spaces.
                    For i = LenStr To 19 '小于20个英文，按20个转换，前面是0020 0020增加到20个字符，后部分补充了20个
                        DataGridstr += " "
                    Next
                End If
            End If

            '点阵码
            For li = 1 To Len(DataGridstr)                  '逐一取待显示的文字
                char_i = Mid(DataGridstr, li, 1)            '取得文字
                If Asc(char_i) < 0 Or AscW(char_i) >= 128 Then   '汉字
                    ' Non-ASCII characters with AscW below 247, or with Asc equal to 128, are not
                    ' added to the glyph list; higher ones are appended once each and flag
                    ' ZK.WriteNewChinese.
                    If Asc(char_i) = 128 Or AscW(char_i) < 247 Then     '不知道为什么，只写AscW(char_i) >= 128 会出现新字检测异步问题
                    Else
                        If InStr(ZK.StrWord, char_i) = 0 Then        '实现GB2312汉字库字库检索的功能
                            ZK.StrWord += char_i              '生成要写入AT45DB161D的文字字库
                            ZK.WriteNewChinese = True
                        End If
                    End If
                End If
                If LabelStr = False Then                    '如果不是作为固定字符串的，那么要加上点阵
                    If InStr(ZK.StrWord, char_i) > 0 Then             '判断字符是不是已经在缓存的字库里面  开始0
                        ' A listed character becomes four hex digits, 64000 plus its zero-based
                        ' position, so position 1 gives "FA00"; any other character becomes two
                        ' hex digits of its Asc value.
                        StrHex += Hex(InStr(ZK.StrWord, char_i) + 64000 - 1)    '换算点阵 页面显示指针号
                    Else
                        StrHex += Right("0" & Hex(Asc(char_i)), 2)   '英文，8位
                    End If
                End If
            Next
        Else
            If LabelStr = False Then
                For i = 1 To 20
                    StrHex += "20"
                Next
            End If
        End If

        If LabelStr = False Then
            ' Keeps at most 40 hex digits, which is 20 display bytes, before appending to
            ' ZK.MenuString; empty input contributes twenty "20" spaces.
            If StrHex.Length > 40 Then StrHex = Left(StrHex, 40)
            Common.debugPrint(StrHex, False)
            ZK.MenuString += StrHex
        End If

    End Sub

    'A_带有汉字的rstring  转化成点阵代码，不使用固定字符串，例如控制屏显示名称
    Public Sub string_Conversion_A(ByVal inString As String, ByRef config As BigConfig, ByVal N As UInt16)
        Dim i As Int16
        Dim char_i As String
        Dim Ucode As Integer
        Dim OutString As String = ""
        If Len(inString) > 0 Then
            For i = 1 To Len(inString)                  '逐一取待显示的文字
                char_i = Mid(inString, i, 1)            '取得文字
                ' Here the threshold is 250, and a character not yet listed is appended first, so
                ' every such character ends up with an index.
                If AscW(char_i) >= 250 Or Asc(char_i) < 0 Then   '汉字
                    Ucode = InStr(ZK.StrWord, char_i)        '实现GB2312汉字库字库检索的功能
                    If Ucode > 0 Then
                        OutString += Hex(64000 + Ucode - 1)    '查看是否走第2步
                    Else                                    '否则，加入第2步骤生成新的汉字加入面板的步骤
                        ZK.StrWord += char_i              '生成要写入AT45DB161D的文字字库
                        Ucode = InStr(ZK.StrWord, char_i)   '查看是否走第2步
                        OutString += Hex(64000 + Ucode - 1)    '查看是否走第2步
                        ZK.WriteNewChinese = True      '设置一个写入新的一个文字要求，在写完面板后再写入新的文字，避免错乱
                    End If
                Else
                    OutString += Right("0" & Hex(Asc(char_i)), 2)   '英文，8位
                End If
            Next
            ' Pads to 20 bytes with spaces; "AB" yields "4142" followed by eighteen "20".
            If (Len(OutString) / 2) < 20 Then
                For i = (Len(OutString) / 2 + 1) To 20  '小于20个英文，按20个转换，前面是0020 0020增加到20个字符，后部分补充了20个
                    OutString += "20"
                Next
            End If
            For i = 0 To 9

                ' Each register takes four hex digits with the first byte in its low half: "4142"
                ' gives &H4241 and "FA00" gives &H00FA. Only the first 40 digits are read, so
                ' longer text is cut at 20 bytes.
                config.ConfigList(N + i).IndataValue = Val("&H" & Mid(OutString, i * 4 + 1 + 2, 2)) * 256 + Val("&H" & Mid(OutString, i * 4 + 1, 2))
            Next
            Exit Sub
        Else
            For i = 0 To 9
                ' Empty input fills all ten registers with two spaces each.
                config.ConfigList(N + i).IndataValue = &H2020
            Next
        End If

    End Sub
    Public Sub Config_string_Conversion_B()
        ' Decodes registers 15 to 24 and 25 to 34 back into the description strings, replacing
        ' their current text.
        Define_880.Config_string.控制器描述1 = string_Conversion_B(Define_880.BigConfig_3400, 15)                          '控制屏显示信息，是否中文，不用中文就是普通的寄存器数字不使用点阵字库，使用中文就是点阵字库地址
        Define_880.Config_string.控制器描述2 = string_Conversion_B(Define_880.BigConfig_3400, 25)                          '控制屏显示信息，是否中文，不用中文就是普通的寄存器数字不使用点阵字库，使用中文就是点阵字库地址
    End Sub
    Public Function string_Conversion_B(ByRef config As BigConfig, ByVal N As Int16) As String
        Dim OutString As String
        Dim i, ii As Integer

        ' No index can be resolved without a glyph list, so "***" is returned instead of a decoded
        ' string.
        If ZK.StrWord = "" Then Return "***"
        Dim StringBit(19) As Byte
        For i = 0 To 9
            ' Unpacks the low byte first, matching the order string_Conversion_A writes.
            StringBit(i * 2) = (config.ConfigList(N + i).IndataValue And &HFF)
            StringBit(i * 2 + 1) = config.ConfigList(N + i).IndataValue >> 8
        Next

        OutString = ""
        For i = 0 To 19 '10 ,改成20之后，汉字就不会显示出来，但是LCD会显示下个寄存器的内容，如“油压报警,液位”结果显示“油压报警,油压报警”
            If StringBit(i) >= 250 And i < 19 Then
                ' A byte of 250 or more starts a two-byte index into ZK.StrWord, matching the
                ' &HFA00 (64000) base used when encoding. Bytes FA 00 give position 1, and FB 05
                ' give 256 + 5 + 1 = 262. A lead byte cut off as the 20th byte is dropped.
                ii = (StringBit(i) - 250) * 256 + StringBit(i + 1) + 1
                If ii <= Len(ZK.StrWord) Then
                    OutString += Mid(ZK.StrWord, ii, 1)
                Else
                    OutString += " "
                End If
                ' Skips the trail byte already used as part of the index.
                i = i + 1
            ElseIf StringBit(i) < 250 Then
                OutString += Chr(StringBit(i))
            End If
        Next
        ' Trim removes the space padding added during encoding.
        Return Trim(OutString)
    End Function


End Module
