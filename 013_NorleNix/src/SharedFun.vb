''' <summary>
''' Static helpers for a WinForms front end: sizing and filling combo boxes, turning raw 16-bit
''' register values into display strings with units, converting integers between signed and unsigned
''' forms, picking language strings, testing bits, and formatting bytes, decimals and durations.
''' Every monitor string passes through GetMonitorValue, which maps the raw values 32767 and 32766
''' to "++++" and "####" before any scaling, so the unit helpers only add conversions for ordinary
''' readings. Language comes from Common.Language, and any setting other than the two Chinese ones
''' falls back to the English array.
''' </summary>
Public Class SharedFun

    ''' <summary>
    ''' 根据当前控件文本动态调整下拉框宽度
    ''' </summary>
    ''' <param name="Com">ComboBox控件</param>
    ''' <remarks></remarks>
    Shared Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim tempWidth As Short
        Dim hScrollBarVisible As Integer
        Dim g As Graphics
        Dim s As String
        Dim newWidth As Short
        Dim itemFont As Font
        ' Starts from the current DropDownWidth, so the list can only widen, never shrink.
        newWidth = Com.DropDownWidth
        tempWidth = 0
        itemFont = Com.Font
        g = Com.CreateGraphics()
        ' Room for the vertical scroll bar is added only when there are more items than the list
        ' shows at once.
        hScrollBarVisible = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            ' s is a String, so a non-string item throws on conversion, and the catch still
            ' applies the widest width found up to that point.
            For Each s In Com.Items
                If s IsNot Nothing Then
                    tempWidth = g.MeasureString(s.ToString().Trim(), itemFont).Width + hScrollBarVisible
                    If (newWidth < tempWidth) Then
                        newWidth = tempWidth
                    End If
                End If
            Next
            Com.DropDownWidth = newWidth
        Catch ex As Exception
            Com.DropDownWidth = newWidth
        Finally
            g.Dispose()
        End Try
    End Sub

    Shared Sub AddComboItem(ByRef Combo As System.Windows.Forms.ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Clearing first keeps repeated calls, for example after a language change, from
        ' duplicating items.
        Combo.Items.Clear()
        If Common.Language = Common._Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' 获取监控参数显示
    ''' </summary>
    ''' <param name="monitorValue"></param>
    ''' <param name="Point"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1) As String
        ' Sentinels are tested on the raw unsigned value before Cint16. For example, 1234 gives
        ' "123.4" with Point 1 and "12.34" with Point 2, and 65526 is read as -10, giving "-1.0"
        ' with Point 1.
        If monitorValue = 32767 Then
            Return ("++++")
        ElseIf monitorValue = 32766 Then
            Return ("####")
        End If
        If Point = 1 Then
            Return (Format(Cint16(monitorValue) / 10, "0.0"))
        ElseIf Point = 2 Then
            Return (Format(Cint16(monitorValue) / 100, "0.00"))
        Else
            Return (CStr(Cint16(monitorValue)))
        End If
    End Function

    ''' <summary>
    ''' 获取温度监控参数
    ''' </summary>
    ''' <param name="TempValue">温度值</param>
    ''' <param name="Flag">是否只显示摄氏温度</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        ' Flag 1 shows Celsius only; otherwise Fahrenheit is added as 32 + C * 1.8 with no
        ' decimals, so 25 gives "25°C , 77°F". Sentinel strings are repeated for both units.
        If Flag = 1 Then
            Return (GetMonitorValue(TempValue) + " °C")
        Else
            If GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
                Return (GetMonitorValue(TempValue) + "°C , " + GetMonitorValue(TempValue) + "°F")
            Else
                Return (GetMonitorValue(TempValue) + "°C , " + Format(32 + Cint16(TempValue) * 1.8, "###") + "°F")
            End If
        End If
    End Function

    ''' <summary>
    ''' 获取压力监控参数
    ''' </summary>
    ''' <param name="PressValue">压力值</param>
    ''' <param name="Flag">是否只显示kPa压力</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetPressValue(ByVal PressValue As UInt16, Optional ByVal Flag As Byte = 0, Optional ByVal ShortFlag As Boolean = False) As String
        ' bar is kPa / 100 and Psi is kPa * 0.145, so 100 gives "100kPa , 1.00 bar , 14.50 Psi",
        ' or one decimal each with ShortFlag.
        If Flag = 1 Then
            Return (GetMonitorValue(PressValue) + " kPa")
        Else
            If GetMonitorValue(PressValue) = "++++" Or GetMonitorValue(PressValue) = "####" Then
                Return (GetMonitorValue(PressValue) + "kPa , " + GetMonitorValue(PressValue) + " bar , " + GetMonitorValue(PressValue) + " Psi")
            Else
                If ShortFlag Then
                    Return (GetMonitorValue(PressValue) + "kPa , " + Format(Cint16(PressValue) / 100, "0.0") + " bar , " + Format(Cint16(PressValue) * 0.145, "0.0") + " Psi")
                Else
                    Return (GetMonitorValue(PressValue) + "kPa , " + Format(Cint16(PressValue) / 100, "0.00") + " bar , " + Format(Cint16(PressValue) * 0.145, "0.00") + " Psi")
                End If

            End If
        End If
    End Function

    ''' <summary>
    ''' 获取液位监控参数
    ''' </summary>
    ''' <param name="LevelValue">液位值</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetLevelValue(ByVal LevelValue As UInt16) As String
        ' The raw value is shown as a whole-number percent.
        Return (GetMonitorValue(LevelValue) + " %")
    End Function

    ''' <summary>
    ''' 无符号8位转有符号8位
    ''' </summary>
    Shared Function Cint8(ByVal Data As Byte) As SByte
        ' Two's-complement reinterpretation: 200 becomes -56, and Cuint8 maps -56 back to 200.
        If Data >= 128 Then
            Return CSByte(Data - 256)
        Else
            Return CSByte(Data)
        End If
    End Function

    ''' <summary>
    ''' 有符号8位转无符号8位
    ''' </summary>
    Shared Function Cuint8(ByVal Data As SByte) As Byte
        If Data < 0 Then
            Return CByte(256 + Data)
        Else
            Return CByte(Data)
        End If
    End Function

    ''' <summary>
    ''' 无符号16位转有符号16位
    ''' </summary>
    Shared Function Cint16(ByVal Data As UInt16) As Int16
        ' 65535 becomes -1 and 32768 becomes -32768; Cuint16 reverses the mapping.
        If Data >= 32768 Then
            Return CShort(Data - 65536)
        Else
            Return CShort(Data)
        End If
    End Function

    ''' <summary>
    ''' 有符号16位转无符号16位
    ''' </summary>
    Shared Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return CUShort(65536 + Data)
        Else
            Return CUShort(Data)
        End If
    End Function

    ''' <summary>
    ''' 无符号32位转有符号32位
    ''' </summary>
    Shared Function Cint32(ByVal Data As UInt32) As Int32
        ' The Long literals keep the subtraction in 64 bits, so 4294967295 gives -1 without
        ' overflow.
        If Data >= 2147483648L Then
            Return CInt(Data - 4294967296L)
        Else
            Return CInt(Data)
        End If
    End Function

    ''' <summary>
    ''' 有符号32位转无符号32位
    ''' </summary>
    Shared Function CUint32(ByVal Data As Int32) As UInt32
        If Data < 0 Then
            ' 2 ^ 32 is a Double, so -1 becomes 4294967295 through floating point, which holds
            ' such values exactly.
            Return CUInt(2 ^ 32 + Data)
        Else
            Return CUInt(Data)
        End If
    End Function

    ''' <summary>
    ''' 高低16位合成有符号32位字符串
    ''' </summary>
    Shared Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16, Optional ByVal OnlyValue As Boolean = False) As String
        ' CInt(H16) << 16 shifts within 32 bits, so H16 at or above &H8000 gives a negative
        ' result; for example, &HFFFF and &HFFFF give -1. Integer.MaxValue (&H7FFF, &HFFFF)
        ' returns "++++" and one less returns "####", unless OnlyValue asks for the plain number.
        If (CInt(H16) << 16) + L16 = Integer.MaxValue And Not OnlyValue Then
            Return "++++"
        End If
        If (CInt(H16) << 16) + L16 = 2147483646 And Not OnlyValue Then
            Return "####"
        End If
        Return CStr((CInt(H16) << 16) + L16)
    End Function

    ''' <summary>
    ''' 高低16位合成无符号32位字符串
    ''' </summary>
    Shared Function CU16toU32_Str(ByVal H16 As UInt16, ByVal L16 As UInt16) As String
        ' Only &HFFFF in both halves is a sentinel; for example, H16 = 1 and L16 = 2 give "65538".
        If H16 = 65535 And L16 = 65535 Then
            Return "++++"
        End If
        Return CStr((CUInt(H16) << 16) + L16)
    End Function

    ''' <summary>
    ''' 高低16位合成无符号32位
    ''' </summary>
    Shared Function CU16toU32(ByVal H16 As UInt16, ByVal L16 As UInt16) As UInt32
        Return (CUInt(H16) << 16) + L16
    End Function

    ''' <summary>
    ''' 获取相关语言字符串
    ''' </summary>
    ''' <param name="Index">索引</param>
    ''' <param name="Str_C">简体</param>
    ''' <param name="Str_TW">繁体</param>
    ''' <param name="Str_E">英文</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetLanString(ByVal Index As UInt16, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String
        ' An index past the end of the chosen array, or a missing array, returns "******" through
        ' the catch.
        Try
            If Common.Language = Common._Language.简体中文 Then
                Return (Str_C(Index))
            ElseIf Common.Language = Common._Language.繁体中文 Then
                Return (Str_TW(Index))
            Else
                Return (Str_E(Index))
            End If
        Catch ex As Exception
            Return "******"
        End Try
    End Function

    ''' <summary>
    ''' 获按位获取数据
    ''' </summary>
    ''' <param name="D">输入数据</param>
    ''' <param name="d1">bit 0-7</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function BitByteN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' d1 And 15 wraps the bit index into 0..15, so d1 = 17 tests bit 1; BitUshortN below gives
        ' the same answers.
        Return (IIf(((D >> (d1 And 15)) And 1) = 1, True, False))
    End Function

    ''' <summary>
    ''' 获按位获取数据
    ''' </summary>
    ''' <param name="D">输入数据</param>
    ''' <param name="d1">bit 0-15</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function BitUshortN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return (IIf(((CUShort(D >> (d1 And 15))) And 1) = 1, True, False))
    End Function

    ''' <summary>
    ''' 显示字节数组16进制字符串
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function ByteArray2HexString(ByVal data As Byte()) As String
        Dim out As String = ""
        Dim temp As String = ""
        ' Each byte becomes two upper-case hex digits after a space, so {1, 171} gives " 01 AB";
        ' Nothing or an empty array gives an empty string.
        If data IsNot Nothing AndAlso data.Length > 0 Then
            For Each b As Byte In data
                temp = Hex(b)
                If temp.Length = 1 Then temp = "0" & temp
                out = out & " " & temp
            Next
        End If
        Return (out)
    End Function

    Enum Add_Cut
        进位
        截取
    End Enum

    ''' <summary>
    ''' 获取保留小数
    ''' </summary>
    ''' <param name="SourceNum">需要转换的原始数据</param>
    ''' <param name="point">保留小数点位数: 0-1位, 1-2位, 2-3位</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function GetDoubleNum(ByVal SourceNum As Double, Optional ByVal point As Byte = 1, Optional ByVal Flag As Add_Cut = SharedFun.Add_Cut.进位) As String
        ' CLng rounds to the nearest whole number, with ties going to even; 截取 cuts to the digits
        ' shown instead. Any point above 2 returns the number unformatted.
        Dim iTemp As Double
        ' With 进位, point 0 keeps one decimal and adds 0.1 when CLng rounded down, so 1.23 becomes
        ' 1.2 and then "1.3". With 截取, Decimal arithmetic avoids binary error before Fix, so 1.23
        ' gives "1.2". Point 1 also prints one decimal; point 2 prints two and steps by 0.01.
        If point = 0 Then
            iTemp = CLng(SourceNum * 10) / 10
            If Flag = Add_Cut.进位 Then
                If (SourceNum - iTemp) > 0 Then
                    Return (Format(iTemp + 0.1, "0.0"))
                Else
                    Return (Format(iTemp, "0.0"))
                End If
            Else
                Return (Format(Fix(CDec(SourceNum) * 10) / 10, "0.0"))
            End If
        ElseIf point = 1 Then
            iTemp = CLng(SourceNum * 100) / 10 / 10
            If Flag = Add_Cut.进位 Then
                If (SourceNum - iTemp) > 0 Then
                    Return (Format(iTemp + 0.1, "0.0"))
                Else
                    Return (Format(iTemp, "0.0"))
                End If
            Else
                Return (Format(Fix(CDec(SourceNum) * 10) / 10, "0.0"))
            End If
        ElseIf point = 2 Then
            iTemp = CLng(SourceNum * 1000) / 10 / 100
            If Flag = Add_Cut.进位 Then
                If (SourceNum - iTemp) > 0 Then
                    Return (Format(iTemp + 0.01, "0.00"))
                Else
                    Return (Format(iTemp, "0.00"))
                End If
            Else
                Return (Format(Fix(CDec(SourceNum) * 100) / 100, "0.00"))
            End If
        Else
            Return (CStr(SourceNum))
        End If

    End Function

    Shared Function DisplayTime_min(ByVal mins As Int32) As String
        ' Zero is handled separately. Other results end with a trailing space, and a negative
        ' input gives an empty string because every part is then zero or negative; for example,
        ' 1500 gives "1d 1h ".
        If mins = 0 Then Return "0min"
        Dim _minute, _hour, _day As Int32
        Dim s As String
        _minute = (mins Mod 60)
        _hour = ((mins \ 60) Mod 24)
        _day = (mins \ (60 * 24))
        s = ""
        If _day > 0 Then s = _day & "d "
        If _hour > 0 Then s = s & _hour & "h "
        If _minute > 0 Then s = s & _minute & "min "
        Return s
    End Function

    Shared Function DisplayTime_sec(ByVal secs As Int32) As String
        ' Same scheme carried down to seconds, so 3661 gives "1h 1min 1s ".
        If secs = 0 Then
            Return "0s"
        End If
        Dim b_sec, _minute, _hour, _day As Int32
        Dim s As String
        b_sec = (secs Mod 60)
        _minute = ((secs \ 60) Mod 60)
        _hour = ((secs \ 3600) Mod 24)
        _day = (secs \ (3600 * 24))
        s = ""
        If _day > 0 Then s = _day & "d "
        If _hour > 0 Then s = s & _hour & "h "
        If _minute > 0 Then s = s & _minute & "min "
        If b_sec > 0 Then s = s & b_sec & "s "
        Return s
    End Function

End Class
