' Reads the battery fault history through ReadWriteData, turns each fixed-size record of words
' into display strings in the shared EventRecord array, and can reset the log. ReadEventlogF and
' ReadEventlogFV1 take the same path. They read two header words at EventAddr, then every record
' from EventAddr + 2, and decode each record from InData after the call has filled it. They differ
' only in record size: 24 words in ReadEventlogF, and 26 words with connector temperature fields
' in ReadEventlogFV1. Both then reorder the array and raise ReadOverEvent, so handlers should read
' EventRecord only after that event; ClearEvent works on the same two header words and raises
' Clear_Event.
Imports NorleNix
Imports NorleNix.CAN
Imports NorleNix.SharedFun

Public Module Mod_Event
    ''' <summary>
    ''' Word address of the log header; its first word is taken as the record count, its second as
    ''' the split point for ordering, and records begin two words later.
    ''' </summary>
    Public Const EventAddr As UInteger = 10000      '事件起始地址 address of Fault Event
    ''' <summary>
    ''' The 26 members, counting from 0, equal Datalen, so the last two exist only in the 26-word
    ''' records that ReadEventlogFV1 reads; offsets 19 to 22 and 25 are also written as literals in
    ''' the decoders.
    ''' </summary>
    Enum Event_Index
        事件
        年月
        日时
        分秒
        总电池电压
        SOC
        总电流
        SOH
        在线电芯总数
        在线温感总数
        平均电芯电压
        平均温度
        电池循环次数
        正极绝缘阻值
        负极绝缘阻值
        电芯最高电压
        电芯最低电压
        最高温度
        最低温度
        最高电压编号
        最低电压编号
        最高温度编号
        最低温度编号
        BCU温度
        连接器最高温度
        连接器最高温度编号
    End Enum

    ''' <summary>
    ''' One decoded record; every field holds display text already scaled and formatted, and since
    ''' ReDim builds the array fresh, a field the decoder never sets stays Nothing.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventTime As String
        Dim BatTotalVolt As String
        Dim BatSoc As String
        Dim BatCurrent As String
        Dim BatSoh As String
        Dim OnlineCellTotalNum As String
        Dim OnlineTempSensorTotalNum As String
        Dim CellAverageVolt As String
        Dim AverageTemp As String
        Dim BatAverageCycle As String
        Dim PositiveInsulationRes As String
        Dim NegativeInsulationRes As String
        Dim CellHighestVolt As String
        Dim CellLowestVolt As String
        Dim CellHighestTemp As String
        Dim CellLowestTemp As String
        Dim HighestVoltCellSN As String
        Dim LowestVoltCellSN As String
        Dim HighestTempCellSN As String
        Dim LowestTempCellSN As String
        Dim AmbientTemp As String
        Dim ConHighestTemp As String
        Dim ConHighestTempSN As String
    End Structure

    ''' <summary>
    ''' Replaced only when a read gets past the header with a count of zero, or past the data read;
    ''' a failed read leaves the previous contents in place.
    ''' </summary>
    Public EventRecord() As _EventRecord        '故障记录数组 array of fault record

    ''' <summary>
    ''' Raised only after a non-empty log has been decoded and reordered; an empty log returns True
    ''' without raising it.
    ''' </summary>
    Public Event ReadOverEvent()                '读取完成事件 event of read fault record is complete
    Public Event Clear_Event()                  '清理事件完成事件 event of clear fault record
    '事件类型字符串 string of event type
    Public Event_Type_C() As String = {"无", "一级故障报警", "二级故障报警", "三级故障报警"}
    ''' <summary>
    ''' Indexed by the high byte of a record's first word, 0 to 3, the same values that choose the
    ''' Case branches in the decoders.
    ''' </summary>
    Public Event_Type_TW() As String = {"无", "一级故障报警", "二级故障报警", "三级故障报警"}
    Public Event_Type_E() As String = {"None", "Level 1 Fault Alarm", "Level 2 Fault Alarm", "Level 3 Fault Alarm"}

    '事件信息字符串 string of event info
    Public Event_Info_C() As String = {"保留", "总电压过高", "总电压过低", "单体电压过高", "单体电压过低",
                                                                   "单体压差大", "充电温度过高", "充电温度过低", "温差大",
                                                                   "温升快", "SOC低", "充电过流", "放电过流",
                                                                   "绝缘阻值低", "电压采样线异常", "温度采样线异常", "电流采样线异常",
                                                                   "高压采集故障", "主正继电器粘连", "主负继电器粘连", "主从通信报警",
                                                                   "CAN2通信失败", "485_1通信失败", "485_2通信失败", "绝缘模块通信失败",
                                                                   "最大充电电流超限", "最大放电电流超限", "环境温度过高", "预充失败",
                                                                   "连接器温度过高", "连接器温感开路", "放电温度过高", "放电温度过低", "停机输入"}
    ''' <summary>
    ''' Indexed by the low byte of a record's first word; each of the three tables has 34 entries,
    ''' indices 0 to 33.
    ''' </summary>
    Public Event_Info_TW() As String = {"保留", "总电压过高", "总电压过低", "单体电压过高", "单体电压过低",
                                                                    "单体压差大", "充电温度过高", "充电温度过低", "温差大",
                                                                    "温升快", "SOC低", "充电过流", "放电过流",
                                                                    "绝缘阻值低", "电压采样线异常", "温度采样线异常", "电流采样线异常",
                                                                    "高压采集故障", "主正继电器粘连", "主负继电器粘连", "主从通信报警",
                                                                    "CAN2通信失败", "485_1通信失败", "485_2通信失败", "绝缘模块通信失败",
                                                                    "最大充电电流超限", "最大放电电流超限", "环境温度过高", "预充失败",
                                                                    "连接器温度过高", "连接器温感开路", "放电温度过高", "放电温度过低", "停机输入"}
    ''' <summary>
    ''' This table shows Reserved at indices 21 to 23, where the Chinese tables name communication
    ''' failures, so the text for those codes depends on the language chosen.
    ''' </summary>
    Public Event_Info_E() As String = {"Reserved", "Bat. Over Voltage", "Bat. Under Voltage", "Cell Over Voltage", "Cell Under Voltage",
                                                                        "Cell Unbalance", "Charge Over Temp.", "Charge Under Temp.", "Temp. Unbalance",
                                                                        "Fast Temp. Raise", "Low SOC", "Charge Over Current", "Discharge Over Current",
                                                                        "Low Insulation Res.", "Cell Sample Fault", "Temp. Sample Fault", "Current Sample Fault",
                                                                        "Bat. Volt. Sample Fault", "Positive Relay Bond", "Negative Relay Bond", "CAN Comm. Fail",
                                                                         "Reserved", "Reserved", "Reserved", "Insulation Comm. Fail",
                                                                        "Over Maxinum Charge Cur.", "Over Maxinum Discharge Cur.", "Ambient Temp. High", "Precharge Fail",
                                                                        "Connector High Temp.", "Connector Temp. Sample Fault", "Discharge Over Temp.", "Discharge Under Temp.", "Stop Input"}

    ''' <summary>
    ''' The word 32767 is shown as "++++" instead of a number; any other word goes through Cint16
    ''' before it becomes text.
    ''' </summary>
    Private Function GetTempValue(ByVal value As UInt16) As String
        If value = 32767 Then
            Return "++++"
        Else
            Return CStr(NorleNix.SharedFun.Cint16(value))
        End If
    End Function

    '函数名称：ReadEventlogF 功能描述：  读出所有历史故障记录 
    'Function name ：ReadEventlogF      Introduction: read all history event
    Public Function ReadEventlogF() As Boolean
        ' Returns False as soon as either read fails, leaving EventRecord as it was; the reads
        ' must run in this order because the data length comes from the count the first one
        ' returns.
        Dim i, j As Int16
        Dim Datalen As Int16 = 26
        Dim Reclen, Recel As Int16
        If Not ReadWriteData(ModAddr, 3, EventAddr, 2, 0, -1, 100) Then Return False        '读取事件条数 read the quantity of event
        ' InData(0) is the number of stored records and InData(1) the split point used by the
        ' reordering at the end.
        Reclen = InData(0)
        Recel = InData(1)
        ' Leaves a single element whose fields are all Nothing, so an empty log gives an array of
        ' length 1, and returns without raising ReadOverEvent.
        If Reclen = 0 Then                                                      '无事件 no event
            ReDim EventRecord(0)
            Return True
        End If
        '先读取数据内容　read the concent of the data
        If Not ReadWriteData(ModAddr, 3, EventAddr + 2, (Datalen - 2) * Reclen, 0, 10, 90) Then Return False
        ReDim EventRecord(Reclen - 1)
        ' Word 0 holds the level in its high byte and the info code in its low byte; words 1 to 3
        ' each pack two date or time bytes, low byte first: year and month, day and hour, minute
        ' and second. Each byte is padded to two digits and cut to its last two, so 5 shows as 05
        ' and 123 as 23, and the year gets the prefix 20.
        j = 0
        ' This format has Datalen - 2 words a record (no connector temperature), as read above, and
        ' Event_Index values are offsets within it. Reclen * Datalen is Int16 arithmetic, so a count
        ' above 1260 overflows.
        For i = 0 To Reclen * (Datalen - 2) - 1 Step Datalen - 2
            '事件类型 event type
            EventRecord(j).EventType = GetLanString(InData(i + 0) >> 8, Event_Type_C, Event_Type_TW, Event_Type_E)
            '事件信息　event info
            Select Case InData(i + 0) >> 8
                ' A level above 3 matches no Case, so EventItem stays Nothing; levels 1 to 3 all
                ' do the same lookup.
                Case 0
                    EventRecord(j).EventItem = ""
                Case 1
                    EventRecord(j).EventItem = GetLanString(InData(i + 0) And &HFF, Event_Info_C, Event_Info_TW, Event_Info_E)
                Case 2
                    EventRecord(j).EventItem = GetLanString(InData(i + 0) And &HFF, Event_Info_C, Event_Info_TW, Event_Info_E)
                Case 3
                    EventRecord(j).EventItem = GetLanString(InData(i + 0) And &HFF, Event_Info_C, Event_Info_TW, Event_Info_E)
            End Select
            '日期和时间 date and time
            EventRecord(j).EventTime = "20" & Right(Format(InData(i + Event_Index.年月) And &HFF, "00"), 2) & "-" & Right(Format(CType(InData(i + Event_Index.年月), UInt16) >> 8, "00"), 2) & "-" & Right(Format(InData(i + Event_Index.日时) And &HFF, "00"), 2) & " " & Right(Format(CType(InData(i + Event_Index.日时), UInt16) >> 8, "00"), 2) & ":" & Right(Format(InData(i + Event_Index.分秒) And &HFF, "00"), 2) & ":" & Right(Format(CType(InData(i + Event_Index.分秒), UInt16) >> 8, "00"), 2)
            ' Total voltage, SOC and SOH are tenths: a raw word of 5123 becomes 512.3.
            EventRecord(j).BatTotalVolt = Format(InData(i + Event_Index.总电池电压) / 10, "0.0")
            EventRecord(j).BatSoc = Format(InData(i + Event_Index.SOC) / 10, "0.0")
            ' Among these fields only the current word goes through Cint16 before the division by
            ' 10.
            EventRecord(j).BatCurrent = Format(Cint16(InData(i + Event_Index.总电流)) / 10, "0.0")
            EventRecord(j).BatSoh = Format(InData(i + Event_Index.SOH) / 10, "0.0")
            EventRecord(j).OnlineCellTotalNum = CStr(InData(i + Event_Index.在线电芯总数))
            EventRecord(j).OnlineTempSensorTotalNum = CStr(InData(i + Event_Index.在线温感总数))
            ' Cell voltages are ten-thousandths: a raw word of 33250 becomes 3.325.
            EventRecord(j).CellAverageVolt = Format(InData(i + Event_Index.平均电芯电压) / 10000, "0.000")
            EventRecord(j).AverageTemp = GetTempValue(InData(i + Event_Index.平均温度))
            EventRecord(j).BatAverageCycle = CStr(InData(i + Event_Index.电池循环次数))
            ' Resistance words at or above 50000 show as the text ">= 50000"; lower words are
            ' shown raw, without scaling.
            If (InData(i + Event_Index.正极绝缘阻值) >= 50000) Then
                EventRecord(j).PositiveInsulationRes = ">= 50000"
            Else
                EventRecord(j).PositiveInsulationRes = CStr(InData(i + Event_Index.正极绝缘阻值))
            End If
            If (InData(i + Event_Index.负极绝缘阻值) >= 50000) Then
                EventRecord(j).NegativeInsulationRes = ">= 50000"
            Else

                EventRecord(j).NegativeInsulationRes = CStr(InData(i + Event_Index.负极绝缘阻值))
            End If
            EventRecord(j).CellHighestVolt = Format(InData(i + Event_Index.电芯最高电压) / 10000, "0.000")
            EventRecord(j).CellLowestVolt = Format(InData(i + Event_Index.电芯最低电压) / 10000, "0.000")
            EventRecord(j).CellHighestTemp = GetTempValue(InData(i + Event_Index.最高温度))
            EventRecord(j).CellLowestTemp = GetTempValue(InData(i + Event_Index.最低温度))
            ' Each location word holds a BMU number in its high byte and a cell or sensor number
            ' in its low byte: &H0312 gives BMU3-18.
            EventRecord(j).HighestVoltCellSN = "BMU" & Format((InData(i + 19) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 19) And &HFF, "0")
            EventRecord(j).LowestVoltCellSN = "BMU" & Format((InData(i + 20) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 20) And &HFF, "0")
            EventRecord(j).HighestTempCellSN = "BMU" & Format((InData(i + 21) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 21) And &HFF, "0")
            EventRecord(j).LowestTempCellSN = "BMU" & Format((InData(i + 22) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 22) And &HFF, "0")
            EventRecord(j).AmbientTemp = GetTempValue(InData(i + Event_Index.BCU温度))
            ' The 24-word format has no connector words, so both fields get the text 0 through
            ' implicit conversion.
            EventRecord(j).ConHighestTemp = 0
            EventRecord(j).ConHighestTempSN = 0
            j += 1
        Next
        '****************** 刷新故障记录顺序 ****************** 
        If Reclen < 199 Then                                        '内容记录顺序  the sequence of record
            ' Below 199 records the whole array is reversed, so the record read last comes first.
            Array.Reverse(EventRecord)
        Else
            ' From 199 records on, Recel splits the array and each part is reversed on its own:
            ' with Reclen 200 and Recel 50 the result runs from record 49 down to 0, then from 199
            ' down to 50. Recel 0 means no split, and a Recel above Reclen makes Array.Reverse
            ' throw.
            If Recel = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, Recel)
                Array.Reverse(EventRecord, Recel, Reclen - Recel)
            End If
        End If
        RaiseEvent ReadOverEvent()
        Return True
    End Function

    ''' <summary>
    ''' Decodes 26-word records. It requests Datalen * Reclen words, steps by Datalen, and fills the
    ''' connector fields from words 24 and 25. Its empty-log handling, return values and event are
    ''' as in ReadEventlogF.
    ''' </summary>
    Public Function ReadEventlogFV1() As Boolean
        Dim i, j As Int16
        Dim Datalen As Int16 = 26
        Dim Reclen, Recel As Int16
        If Not ReadWriteData(ModAddr, 3, EventAddr, 2, 0, -1, 100) Then Return False        '读取事件条数 read the quantity of event
        Reclen = InData(0)
        Recel = InData(1)
        If Reclen = 0 Then                                                      '无事件 no event
            ReDim EventRecord(0)
            Return True
        End If
        '先读取数据内容　read the concent of the data
        If Not ReadWriteData(ModAddr, 3, EventAddr + 2, Datalen * Reclen, 0, 10, 90) Then Return False
        ReDim EventRecord(Reclen - 1)
        j = 0
        ' Record j begins at word 26 * j, so the third record starts at word 52.
        For i = 0 To Reclen * Datalen - 1 Step Datalen
            '事件类型 event type
            EventRecord(j).EventType = GetLanString(InData(i + 0) >> 8, Event_Type_C, Event_Type_TW, Event_Type_E)
            '事件信息　event info
            Select Case InData(i + 0) >> 8
                Case 0
                    EventRecord(j).EventItem = ""
                Case 1
                    EventRecord(j).EventItem = GetLanString(InData(i + 0) And &HFF, Event_Info_C, Event_Info_TW, Event_Info_E)
                Case 2
                    EventRecord(j).EventItem = GetLanString(InData(i + 0) And &HFF, Event_Info_C, Event_Info_TW, Event_Info_E)
                Case 3
                    EventRecord(j).EventItem = GetLanString(InData(i + 0) And &HFF, Event_Info_C, Event_Info_TW, Event_Info_E)
            End Select
            '日期和时间 date and time
            EventRecord(j).EventTime = "20" & Right(Format(InData(i + Event_Index.年月) And &HFF, "00"), 2) & "-" & Right(Format(CType(InData(i + Event_Index.年月), UInt16) >> 8, "00"), 2) & "-" & Right(Format(InData(i + Event_Index.日时) And &HFF, "00"), 2) & " " & Right(Format(CType(InData(i + Event_Index.日时), UInt16) >> 8, "00"), 2) & ":" & Right(Format(InData(i + Event_Index.分秒) And &HFF, "00"), 2) & ":" & Right(Format(CType(InData(i + Event_Index.分秒), UInt16) >> 8, "00"), 2)
            ' Date, time and scaled values decode with the same offsets as in ReadEventlogF, since
            ' words 0 to 23 have the same layout in both formats.
            EventRecord(j).BatTotalVolt = Format(InData(i + Event_Index.总电池电压) / 10, "0.0")
            EventRecord(j).BatSoc = Format(InData(i + Event_Index.SOC) / 10, "0.0")
            EventRecord(j).BatCurrent = Format(Cint16(InData(i + Event_Index.总电流)) / 10, "0.0")
            EventRecord(j).BatSoh = Format(InData(i + Event_Index.SOH) / 10, "0.0")
            EventRecord(j).OnlineCellTotalNum = CStr(InData(i + Event_Index.在线电芯总数))
            EventRecord(j).OnlineTempSensorTotalNum = CStr(InData(i + Event_Index.在线温感总数))
            EventRecord(j).CellAverageVolt = Format(InData(i + Event_Index.平均电芯电压) / 10000, "0.000")
            EventRecord(j).AverageTemp = GetTempValue(InData(i + Event_Index.平均温度))
            EventRecord(j).BatAverageCycle = CStr(InData(i + Event_Index.电池循环次数))
            If (InData(i + Event_Index.正极绝缘阻值) >= 50000) Then
                EventRecord(j).PositiveInsulationRes = ">= 50000"
            Else
                EventRecord(j).PositiveInsulationRes = CStr(InData(i + Event_Index.正极绝缘阻值))
            End If
            If (InData(i + Event_Index.负极绝缘阻值) >= 50000) Then
                EventRecord(j).NegativeInsulationRes = ">= 50000"
            Else

                EventRecord(j).NegativeInsulationRes = CStr(InData(i + Event_Index.负极绝缘阻值))
            End If
            EventRecord(j).CellHighestVolt = Format(InData(i + Event_Index.电芯最高电压) / 10000, "0.000")
            EventRecord(j).CellLowestVolt = Format(InData(i + Event_Index.电芯最低电压) / 10000, "0.000")
            EventRecord(j).CellHighestTemp = GetTempValue(InData(i + Event_Index.最高温度))
            EventRecord(j).CellLowestTemp = GetTempValue(InData(i + Event_Index.最低温度))
            EventRecord(j).HighestVoltCellSN = "BMU" & Format((InData(i + 19) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 19) And &HFF, "0")
            EventRecord(j).LowestVoltCellSN = "BMU" & Format((InData(i + 20) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 20) And &HFF, "0")
            EventRecord(j).HighestTempCellSN = "BMU" & Format((InData(i + 21) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 21) And &HFF, "0")
            EventRecord(j).LowestTempCellSN = "BMU" & Format((InData(i + 22) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 22) And &HFF, "0")
            EventRecord(j).AmbientTemp = GetTempValue(InData(i + Event_Index.BCU温度))
            ' Connector temperature follows the same 32767 rule as the other temperatures, and
            ' word 25 uses the same BMU and cell byte packing as words 19 to 22.
            EventRecord(j).ConHighestTemp = GetTempValue(InData(i + Event_Index.连接器最高温度))
            EventRecord(j).ConHighestTempSN = "BMU" & Format((InData(i + 25) And &HFF00) >> 8, "0") & "-" & Format(InData(i + 25) And &HFF, "0")
            j += 1
        Next
        '****************** 刷新故障记录顺序 ****************** 
        If Reclen < 199 Then                                        '内容记录顺序  the sequence of record
            Array.Reverse(EventRecord)
        Else
            If Recel = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, Recel)
                Array.Reverse(EventRecord, Recel, Reclen - Recel)
            End If
        End If
        RaiseEvent ReadOverEvent()
        Return True
    End Function

    ''' <summary>
    ''' Sends function code 6 to EventAddr and EventAddr + 1, the two header words the readers take
    ''' as count and split point, using device address 0 instead of ModAddr. If the first write
    ''' fails, the second is not sent and Clear_Event is not raised; EventRecord is never touched
    ''' here, so callers must read again to refresh it.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, 6, EventAddr + 0, 0, 0, -1, 100) Then Return False
        If Not ReadWriteData(0, 6, EventAddr + 1, 0, 0, -1, 100) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

End Module
