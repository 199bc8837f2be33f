' Reads the battery event log from the device over Modbus and turns each raw record into display
' strings in the shared EventRecord array. ReadEventlogFV1 first reads two header registers at
' EventAddr, a record count and a second pointer. It then reads count×32 registers starting right
' after them and decodes each 32-register block into one _EventRecord, using the lookup tables at
' the end of the module. It then reorders the array and raises ReadOverEvent. ClearEvent zeroes
' both header registers and raises Clear_Event.
Imports NorleNix

Module Mod_Event

    '------------------------事件存储-----------------------
    Public Const EventAddr As UInt32 = 10000

    ''' <summary>
    ''' One decoded event with every field already formatted as text, so any change to the scaling
    ''' or formatting happens in ReadEventlogFV1 and not here.
    ''' </summary>
    Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventTime As String

        Dim 电池簇总电压 As String
        Dim 电流 As String
        Dim SOC As String
        Dim SOH As String
        Dim SOE As String
        Dim 电池簇循环次数 As String
        Dim 在线电芯总数 As String
        Dim 在线温感总数 As String
        Dim 正极绝缘电阻 As String
        Dim 负极绝缘电阻 As String
        Dim P正电压 As String

        Dim 单体最高电压 As String
        Dim 单体最低电压 As String
        Dim 电池平均电压 As String
        Dim 单体最高电压电池编号 As String
        Dim 单体最低电压电池编号 As String
        Dim 单体最高温度 As String
        Dim 单体最低温度 As String
        Dim 平均温度 As String
        Dim 单体最高温度传感器编号 As String
        Dim 单体最低温度传感器编号 As String
        Dim 温度1 As String
        Dim 温度2 As String
        Dim 温度3 As String
        Dim 温度4 As String

        Dim 供电电压 As String
        Dim 高压连接器最高温度 As String
        Dim 高压连接器最高温度编号 As String

    End Structure
    ''' <summary>
    ''' Filled by ReadEventlogFV1 and reallocated on every read; after an empty log it is a
    ''' zero-length array rather than Nothing.
    ''' </summary>
    Public EventRecord() As _EventRecord

    ''' <summary>
    ''' Used only to choose how ReadEventlogFV1 reorders the records, not to limit how many are
    ''' read.
    ''' </summary>
    Private Const _EventRecordNum = 200

#Region "事件Modbus定义"
    ''' <summary>
    ''' Word offsets inside one 32-register record; 总数 = 32 is the record length that
    ''' ReadEventlogFV1 hardcodes as OneMemLen.
    ''' </summary>
    Public Enum Event_Index
        事件 = 0
        年月 = 1
        日时 = 2
        分秒 = 3
        电池簇总电压 = 4
        电流 = 5
        SOC = 6
        SOH = 7
        SOE = 8
        电池簇循环次数 = 9
        在线电芯总数 = 10
        在线温感总数 = 11
        正极绝缘电阻 = 12
        负极绝缘电阻 = 13
        P正电压 = 14
        单体最高电压 = 15
        单体最低电压 = 16
        电池平均电压 = 17
        单体最高电压电池编号 = 18
        单体最低电压电池编号 = 19
        单体最高温度 = 20
        单体最低温度 = 21
        平均温度 = 22

        单体最高温度传感器编号 = 23
        单体最低温度传感器编号 = 24
        温度1 = 25
        温度2 = 26
        温度3 = 27
        温度4 = 28
        供电电压 = 29
        高压连接器最高温度 = 30
        高压连接器最高温度编号 = 31
        总数 = 32
    End Enum

    ''' <summary>
    ''' Raised only after records have been decoded and reordered, not when the log is empty or a
    ''' read fails.
    ''' </summary>
    Public Event ReadOverEvent()

#End Region


    ''' <summary>
    ''' The raw value 32767 is shown as "++++" instead of a number; any other value is converted
    ''' through SharedFun.Cint16.
    ''' </summary>
    Private Function GetTempValue(ByVal value As UInt16) As String
        If value = 32767 Then
            Return "++++"
        Else
            Return (SharedFun.Cint16(value))
        End If

    End Function
    ''' <summary>
    ''' Returns False if either Modbus read fails and leaves EventRecord untouched in that case;
    ''' returns True for an empty log without raising ReadOverEvent.
    ''' </summary>
    Public Function ReadEventlogFV1() As Boolean

        Dim Mem As Int16, Mem1 As Int16, Mem_Ptr As Int16
        Dim Temp_Ptr As Int16
        Dim MemDif As Int16
        Dim OneMemLen As Int16 = 32

        If ReadWriteData(Common.ModAddr, &H3%, EventAddr + 0, 2, 0, -1, 100) = False Then
            Return False
        End If
        ' InData(0) is the number of stored records and InData(1) is the split point used later to
        ' reorder a full log.
        Mem_Ptr = CShort(Common.InData(0))
        Temp_Ptr = CShort(Common.InData(1))
        If Mem_Ptr = 0 Then
            ReDim Mod_Event.EventRecord(-1)
            Return True
        End If

        ' Reads all records in one request, so for 200 records this asks for 6400 registers
        ' starting at 10002.
        If ReadWriteData(Common.ModAddr, 3, EventAddr + 2 + 0, Mem_Ptr * OneMemLen, 0, 10, 90) = False Then
            Return False
        End If
        ReDim Mod_Event.EventRecord(Mem_Ptr - 1)
        Mem = 0
        ' Mem1 steps 0, 32, 64, … through the buffer while Mem counts records, so record n is
        ' decoded from InData(n*32) to InData(n*32+31).
        For Mem1 = 0 To Mem_Ptr * OneMemLen - 1 Step OneMemLen '这里要注意滚动的计算 
            ' The high byte of word 0 is the event type and the low byte is the item code, and
            ' each is used as an index into its three parallel tables.
            Mod_Event.EventRecord(Mem).EventType = GetDisplayStr(Mod_Event.Event_Type_C, Mod_Event.Event_Type_TW, Mod_Event.Event_Type_E, Common.InData(Mem1 + 0) >> 8)
            ' Only types 1 to 3 get an item text; all other types leave EventItem empty.
            Select Case (Common.InData(Mem1 + 0) >> 8)
                Case 0
                    Mod_Event.EventRecord(Mem).EventItem = ""
                Case 1
                    Mod_Event.EventRecord(Mem).EventItem = GetDisplayStr(Mod_Event.Event_Info_C, Mod_Event.Event_Info_TW, Mod_Event.Event_Info_E, Common.InData(Mem1 + 0) And &HFFUS)
                Case 2
                    Mod_Event.EventRecord(Mem).EventItem = GetDisplayStr(Mod_Event.Event_Info_C, Mod_Event.Event_Info_TW, Mod_Event.Event_Info_E, Common.InData(Mem1 + 0) And &HFFUS)
                Case 3
                    Mod_Event.EventRecord(Mem).EventItem = GetDisplayStr(Mod_Event.Event_Info_C, Mod_Event.Event_Info_TW, Mod_Event.Event_Info_E, Common.InData(Mem1 + 0) And &HFFUS)
                Case Else
                    Mod_Event.EventRecord(Mem).EventItem = ""
            End Select

            ' Each of words 1 to 3 holds two byte fields, low byte first: year then month, day
            ' then hour, minute then second. The year gets a "20" prefix, and Right(...,2) keeps
            ' only the last two digits, so a byte of 123 shows as "23".
            Mod_Event.EventRecord(Mem).EventTime = "20" & Strings.Right(Format(Common.InData(Mem1 + 1) And &HFFUS, "00"), 2) & "-" & Strings.Right(Format(Common.InData(Mem1 + 1) >> 8, "00"), 2) & "-" & Strings.Right(Format(Common.InData(Mem1 + 2) And &HFFUS, "00"), 2) & " " & Strings.Right(Format(Common.InData(Mem1 + 2) >> 8, "00"), 2) & ":" & Strings.Right(Format(Common.InData(Mem1 + 3) And &HFFUS, "00"), 2) & ":" & Strings.Right(Format(Common.InData(Mem1 + 3) >> 8, "00"), 2)

            Mod_Event.EventRecord(Mem).电池簇总电压 = Format(Common.InData(Mem1 + 4) / 10, "0.0")
            ' Current, P正电压 and 供电电压 go through Cint16 before being divided by 10, while the other
            ' 0.1-scaled fields divide the raw word directly; a raw 2537 gives "253.7".
            Mod_Event.EventRecord(Mem).电流 = Format(Cint16(Common.InData(Mem1 + 5)) / 10, "0.0")
            Mod_Event.EventRecord(Mem).SOC = Format(Common.InData(Mem1 + 6) / 10, "0.0")
            Mod_Event.EventRecord(Mem).SOH = Format(Common.InData(Mem1 + 7) / 10, "0.0")
            Mod_Event.EventRecord(Mem).SOE = Format(Common.InData(Mem1 + 8) / 10, "0.0")

            Mod_Event.EventRecord(Mem).电池簇循环次数 = CStr(Common.InData(Mem1 + 9))
            Mod_Event.EventRecord(Mem).在线电芯总数 = CStr(Common.InData(Mem1 + 10))
            Mod_Event.EventRecord(Mem).在线温感总数 = CStr(Common.InData(Mem1 + 11))
            ' Readings of 50000 or more are shown as the text ">= 50000" rather than the number.
            If Common.InData(Mem1 + 12) >= 50000 Then
                Mod_Event.EventRecord(Mem).正极绝缘电阻 = ">= 50000"
            Else
                Mod_Event.EventRecord(Mem).正极绝缘电阻 = CStr(Common.InData(Mem1 + 12))
            End If
            If Common.InData(Mem1 + 13) >= 50000 Then
                Mod_Event.EventRecord(Mem).负极绝缘电阻 = ">= 50000"
            Else
                Mod_Event.EventRecord(Mem).负极绝缘电阻 = CStr(Common.InData(Mem1 + 13))
            End If
            Mod_Event.EventRecord(Mem).P正电压 = Format(Cint16(Common.InData(Mem1 + 14)) / 10, "0.0")

            ' Cell voltages are stored in thousandths, so a raw 3285 becomes "3.285".
            Mod_Event.EventRecord(Mem).单体最高电压 = Format(Common.InData(Mem1 + 15) / 1000, "0.000")
            Mod_Event.EventRecord(Mem).单体最低电压 = Format(Common.InData(Mem1 + 16) / 1000, "0.000")
            Mod_Event.EventRecord(Mem).电池平均电压 = Format(Common.InData(Mem1 + 17) / 1000, "0.000")

            ' The high byte is the BMU number and the low byte the position, so a word of &H0205
            ' gives "BMU2-5".
            Mod_Event.EventRecord(Mem).单体最高电压电池编号 = "BMU" & Format((Common.InData(Mem1 + 18) And &HFF00US) >> 8, "0") & "-" & Format(Common.InData(Mem1 + 18) And &HFFUS, "0")
            Mod_Event.EventRecord(Mem).单体最低电压电池编号 = "BMU" & Format((Common.InData(Mem1 + 19) And &HFF00US) >> 8, "0") & "-" & Format(Common.InData(Mem1 + 19) And &HFFUS, "0")
            Mod_Event.EventRecord(Mem).单体最高温度 = GetTempValue(Common.InData(Mem1 + 20))
            Mod_Event.EventRecord(Mem).单体最低温度 = GetTempValue(Common.InData(Mem1 + 21))
            Mod_Event.EventRecord(Mem).平均温度 = GetTempValue(Common.InData(Mem1 + 22))
            Mod_Event.EventRecord(Mem).单体最高温度传感器编号 = "BMU" & Format((Common.InData(Mem1 + 23) And &HFF00US) >> 8, "0") & "-" & Format(Common.InData(Mem1 + 23) And &HFFUS, "0")
            Mod_Event.EventRecord(Mem).单体最低温度传感器编号 = "BMU" & Format((Common.InData(Mem1 + 24) And &HFF00US) >> 8, "0") & "-" & Format(Common.InData(Mem1 + 24) And &HFFUS, "0")

            Mod_Event.EventRecord(Mem).温度1 = GetTempValue(Common.InData(Mem1 + 25))
            Mod_Event.EventRecord(Mem).温度2 = GetTempValue(Common.InData(Mem1 + 26))
            Mod_Event.EventRecord(Mem).温度3 = GetTempValue(Common.InData(Mem1 + 27))
            Mod_Event.EventRecord(Mem).温度4 = GetTempValue(Common.InData(Mem1 + 28))
            Mod_Event.EventRecord(Mem).供电电压 = Format(Cint16(Common.InData(Mem1 + 29)) / 10, "0.0")
            Mod_Event.EventRecord(Mem).高压连接器最高温度 = GetTempValue(Common.InData(Mem1 + 30))
            Mod_Event.EventRecord(Mem).高压连接器最高温度编号 = "BMU" & Format((Common.InData(Mem1 + 31) And &HFF00US) >> 8, "0") & "-" & Format(Common.InData(Mem1 + 31) And &HFFUS, "0")
            '----------------------------------------------------
            Mem = Mem + 1
        Next Mem1
        ' A log with fewer than 199 records is reversed as a whole. From 199 records on, the array
        ' is treated as two segments split at Temp_Ptr.
        If Mem_Ptr < (_EventRecordNum - 1) Then
            Array.Reverse(Mod_Event.EventRecord)
        Else
            ' A split point of 0 means there is nothing to split, so the full reversal is used.
            If Temp_Ptr = 0 Then
                Array.Reverse(Mod_Event.EventRecord)
            Else
                ' Each segment is reversed on its own. With Mem_Ptr 200 and Temp_Ptr 50, indices
                ' 0–49 and 50–199 are each reversed in place.
                Array.Reverse(Mod_Event.EventRecord, 0, Temp_Ptr)
                Array.Reverse(Mod_Event.EventRecord, Temp_Ptr, Mem_Ptr - Temp_Ptr)
            End If
        End If
        RaiseEvent ReadOverEvent()
        Return True

    End Function

    Public Event Clear_Event()
    ''' <summary>
    ''' Unlike the read, both writes go to unit 0 rather than Common.ModAddr. If the first write
    ''' fails, the second is not sent and Clear_Event is not raised.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        '写: 功能码06 地址： 10000 值为0
        If ReadWriteData(0, &H6%, EventAddr + 0, 0, 0, -1, 100) = False Then
            Return False
        End If
        '写: 功能码06 地址： 10001 值为0
        If ReadWriteData(0, &H6%, EventAddr + 1, 0, 0, -1, 100) = False Then
            Return False
        End If
        RaiseEvent Clear_Event()
        Return True
    End Function

    ''' <summary>
    ''' Indexed by the high byte of record word 0 in Simplified Chinese, Traditional Chinese and
    ''' English. All three arrays must keep the same order.
    ''' </summary>
    Public Event_Type_C As String() = {"无", "严重报警", "中度报警", "轻度报警", "BMS上电", "配置更改"}
    Public Event_Type_TW As String() = {"无", "嚴重報警", "中度報警", "輕度報警", "BMS上電", "配置更改"}
    Public Event_Type_E As String() = {"None", "Serious Alarm", "Moderate Alarm", "Mild Alarm", "BMS Power On", "Config Change"}

    ''' <summary>
    ''' Indexed by the low byte of record word 0 for event types 1 to 3. Index 0 is reserved, and
    ''' the three language arrays must stay aligned entry for entry.
    ''' </summary>
    Public Event_Info_C As String() = {"保留", "总电压过高", "总电压过低", "单体电压过高", "单体电压过低", "单体压差大", _
        "充电温度过高", "充电温度过低", "温差大", "温升快", "SOC低", "充电过流", "放电过流", "绝缘阻值低", "电压采集异常", "温度采集异常", _
        "电流采集异常", "B+采集异常", "主正继电器粘连", "主负继电器粘连", "主从通信异常", "CAN2通信失败", "RS485 1通信失败", "RS485 2通信失败", "网口通信失败", "最大充电电流超限", "最大放电电流超限", _
        "高压箱温度高", "预充失败", "高压连接器温度过高", "连接器温度采集异常", "放电温度过高", "放电温度过低", "高压箱温度采集异常", _
        "紧急停机", "SOH低", "菊花链断线", "BMU消防报警"}

    Public Event_Info_TW As String() = {"保留", "總電壓過高", "總電壓過低", "單體電壓過高", "單體電壓過低", "單體壓差大", _
        "充電溫度過高", "充電溫度過低", "溫差大", "溫升快", "SOC低", "充電過流", "放電過流", "絕緣阻值低", "電壓採集異常", "溫度採集異常", _
        "電流採集異常", "B+採集異常", "主正繼電器粘連", "主負繼電器粘連", "主從通信異常", "CAN2通信失敗", "485_1通信失敗", "485_2通信失敗", "網口通信失敗", "最大充電電流超限", "最大放電電流超限", _
        "高壓箱溫度高", "預充失敗", "高壓連接器溫度過高", "連接器溫度採集異常", "放電溫度過高", "放電溫度過低", "高壓箱溫度採集異常", _
        "緊急停機", "SOH低", "菊花鏈斷線", "BMU消防報警"}

    Public Event_Info_E As String() = {"Reserved", "Bat. Over Voltage", "Bat. Under Voltage", "Cell Over Voltage", "Cell Under Voltage", "Cell Unbalance", _
       "Charge Over Temp.", "Charge Under Temp.", "Temp. Unbalance", "Fast Temp. Raise", "Low SOC", "Charge Over Current", "Discharge Over Current", "Low Insulation Res.", "Cell Sample Fault", "Temp. Sample Fault", _
       "Current Sample Fault", "Bat. Volt. Sample Fault", "Positive Relay Bond", "Negative Relay Bond", "Master/Slave Comm. Alarm", "CAN Comm. Fail", "RS485 1 Comm. Fail", "RS485 2 Comm. Fail", "Net Comm. Fail", "Over Maxinum Charge Cur.", "Over Maxinum Discharge Cur.", _
       "High Press Box Temp. High", "Precharge Fail", "Connector High Temp.", "Connector Temp. Sample Fault", "Discharge Over Temp.", "Discharge Under Temp.", "HV Ctrl. Box Temp. Sample Fault", _
       "Emergency Stop", "Low SOH", "Daisy Chain Disconnect", "BMU fire alarm"}

End Module
