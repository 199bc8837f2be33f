' Reads the device's event log through ReadWriteData, turns each fixed-size record into display
' text, and can also clear the log. ReadEventlogF first reads two header registers at EventAddr,
' which hold the record count and a wrap position. It then reads the records that follow them,
' fills the shared EventRecord array, reorders it and raises ReadOverEvent. ClearEvent writes zero
' to those same two header registers and raises Clear_Event. The public string arrays at the end
' are the C, TW and E text tables that GetDisplayStr is given, together with codes taken from each
' record.
Option Strict Off
Option Explicit On
Module Mod_Event
	
    ''' <summary>
    ''' One decoded event, held as text ready for display. ReadEventlogF fills the type, item, time,
    ''' both voltage sets, currents, frequencies 1 and 2, PF, kW and the two voltage statuses.
    ''' </summary>
    Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventTime As String
        Dim VA1 As String
        Dim VB1 As String
        Dim VC1 As String

        Dim VA2 As String
        Dim VB2 As String
        Dim VC2 As String
        Dim IA As String
        Dim IB As String
        Dim IC As String
        Dim Frequency1 As String
        Dim Frequency2 As String
        Dim PF As String
        Dim kW As String
        Dim VoltStatus1 As String
        Dim VoltStatus2 As String
        Dim VA3 As String
        Dim VB3 As String
        Dim VC3 As String
        Dim Frequency3 As String
        Dim VoltStatus3 As String
    End Structure
    ''' <summary>
    ''' Holds the last successfully read log, and each read replaces the whole array. An empty log
    ''' leaves one default element, not zero elements.
    ''' </summary>
    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' Start register of the log: the two header registers sit here, and records start at EventAddr
    ''' + 2.
    ''' </summary>
    Public Const EventAddr As UInt32 = &H2710
    ''' <summary>
    ''' Register offsets inside one 19-register record, matching how ReadEventlogF decodes it. 功率低位
    ''' and 功率高位 are the low and high words of kW, and S1S2电压情况 packs both voltage statuses into one
    ''' word.
    ''' </summary>
    Public Enum Event_Index
        事件 = 0
        年月
        日时
        分秒

        VA1
        VB1
        VC1

        VA2
        VB2
        VC2

        IA
        IB
        IC

        频率1
        频率2
        功率因数
        功率低位
        功率高位
        S1S2电压情况

    End Enum

    ''' <summary>
    ''' Raised only after a non-empty log has been read and reordered. An empty log returns True
    ''' without raising it.
    ''' </summary>
    Public Event ReadOverEvent As ReadOverEventEventHandler

    Public Delegate Sub ReadOverEventEventHandler()
    ''' <summary>
    ''' Returns False and leaves EventRecord as it was if either read fails or a header value is out
    ''' of range.
    ''' </summary>
    Public Function ReadEventlogF() As Boolean
        Dim PTMPos As Short
        Dim TotalData As Short
        Dim LoopNum As Short
        Dim RecIndex As Short
        Dim EventLen As Short
        EventLen = 20 - 1
        ' Each record is 19 registers, at offsets 0 to 18 as listed in Event_Index.
        EventLen = 19
        ReadEventlogF = False
        '取事件总数
        If ReadWriteData(NorleNix.Common.ModAddr, 3, EventAddr, 2, 0, -1, 100) = False Then Exit Function
        ' InData reflects only the latest ReadWriteData call, so the header values are copied out
        ' here before the record read refills it.
        TotalData = InData(0)
        LoopNum = InData(1)
        ' Keeps the total register count and the loop variable within Short. 1724 records give
        ' 32756 registers and pass, while 1725 give 32775 and are rejected.
        If TotalData < 0 OrElse CInt(TotalData) * EventLen > Short.MaxValue Then Exit Function

        If TotalData = 0 Then
            ReDim EventRecord(0)
            Return True
        End If

        ' LoopNum is later used as the split point for reordering the array, so it must lie
        ' between 0 and TotalData.
        If LoopNum < 0 OrElse LoopNum > TotalData Then Exit Function

        ' Records follow directly after the two header registers. EventRecord is resized only
        ' after they are read, so a failed read keeps the previous records.
        If ReadWriteData(NorleNix.Common.ModAddr, 3, EventAddr + 2, EventLen * TotalData, 0, 10, 90) = False Then Exit Function
        ReDim EventRecord(TotalData - 1)
        RecIndex = 0
		' PTMPos advances through InData one record at a time, while RecIndex counts the records.
		For PTMPos = 0 To (TotalData * EventLen) - 1 Step EventLen
            ' The high byte of word 0 selects the event type and the low byte selects the item
            ' within it. For example, 258 gives type 1 and item 2.
            EventRecord(RecIndex).EventType = GetDisplayStr(Event_Type_C, Event_Type_TW, Event_Type_E, InData(PTMPos) \ 256)

            ' Only types 0 to 2 have item tables, so any other type leaves EventItem unset.
            Select Case InData(PTMPos) \ 256
                Case 0
                    EventRecord(RecIndex).EventItem = GetDisplayStr(动作_Info_C, 动作_Info_TW, 动作_Info_E, InData(PTMPos) Mod 256)
                Case 1
                    EventRecord(RecIndex).EventItem = GetDisplayStr(警告_Info_C, 警告_Info_TW, 警告_Info_E, InData(PTMPos) Mod 256)
                Case 2
                    EventRecord(RecIndex).EventItem = GetDisplayStr(故障_Info_C, 故障_Info_TW, 故障_Info_E, InData(PTMPos) Mod 256)
            End Select

            ' Words 1 to 3 each pack two time fields, low byte first: year and month, then day and
            ' hour, then minute and second. Each field is padded to two digits; for example, word
            ' 3 = 7946 gives minute 10 and second 31.
            EventRecord(RecIndex).EventTime = "20" & Microsoft.VisualBasic.Right(Format(InData(PTMPos + 1) Mod 256, "00"), 2) & "-"
			EventRecord(RecIndex).EventTime = EventRecord(RecIndex).EventTime & Microsoft.VisualBasic.Right(Format(InData(PTMPos + 1) \ 256, "00"), 2) & "-"
			EventRecord(RecIndex).EventTime = EventRecord(RecIndex).EventTime & Microsoft.VisualBasic.Right(Format(InData(PTMPos + 2) Mod 256, "00"), 2) & " "
			EventRecord(RecIndex).EventTime = EventRecord(RecIndex).EventTime & Microsoft.VisualBasic.Right(Format(InData(PTMPos + 2) \ 256, "00"), 2) & ":"
			EventRecord(RecIndex).EventTime = EventRecord(RecIndex).EventTime & Microsoft.VisualBasic.Right(Format(InData(PTMPos + 3) Mod 256, "00"), 2) & ":"
			EventRecord(RecIndex).EventTime = EventRecord(RecIndex).EventTime & Microsoft.VisualBasic.Right(Format(InData(PTMPos + 3) \ 256, "00"), 2)
			
			' Voltages are stored as the raw register value, with no scaling.
			EventRecord(RecIndex).VA1 = InData(PTMPos + 4)
			EventRecord(RecIndex).VB1 = InData(PTMPos + 5)
			EventRecord(RecIndex).VC1 = InData(PTMPos + 6)
			
			EventRecord(RecIndex).VA2 = InData(PTMPos + 7)
			EventRecord(RecIndex).VB2 = InData(PTMPos + 8)
			EventRecord(RecIndex).VC2 = InData(PTMPos + 9)
			
			' Currents carry one implied decimal place, so 123 becomes 12.3.
			EventRecord(RecIndex).IA = Format(InData(PTMPos + 10) / 10, "0.0")
			EventRecord(RecIndex).IB = Format(InData(PTMPos + 11) / 10, "0.0")
			EventRecord(RecIndex).IC = Format(InData(PTMPos + 12) / 10, "0.0")
			
			' Frequencies carry two implied decimal places, so 5000 becomes 50.00.
			EventRecord(RecIndex).Frequency1 = Format(InData(PTMPos + 13) / 100, "0.00")
			EventRecord(RecIndex).Frequency2 = Format(InData(PTMPos + 14) / 100, "0.00")
			
			' PF goes through SharedFun.Cint16 before it is divided by 100.
			EventRecord(RecIndex).PF = Format(SharedFun.Cint16(InData(PTMPos + 15)) / 100, "0.00")
			' Power spans two registers, with the high word at offset 17 and the low word at 16.
			' They are combined, passed to SharedFun.Cint32 and divided by 10; high 1 and low 2
			' give 65538, shown as 6553.8.
			EventRecord(RecIndex).kW = Format(SharedFun.Cint32(InData(PTMPos + 17) * 65536.0 + InData(PTMPos + 16)) / 10, "0.0")


            ' Both voltage statuses come from word 18: the low byte indexes the S1 tables and the
            ' high byte indexes the S2 tables.
            EventRecord(RecIndex).VoltStatus1 = GetDisplayStr(Volt_status1_C, Volt_status1_TW, Volt_status1_E, InData(PTMPos + 18) Mod 256)
            EventRecord(RecIndex).VoltStatus2 = GetDisplayStr(Volt_status2_C, Volt_status2_TW, Volt_status2_E, InData(PTMPos + 18) \ 256)

            RecIndex = RecIndex + 1
		Next PTMPos
		' With fewer than 99 records, the whole array is reversed so the last record read comes
		' first.
		If TotalData < 99 Then
			Array.Reverse(EventRecord)
        Else
            If LoopNum = 0 Then
                Array.Reverse(EventRecord)
            Else
                ' With 99 or more records and a nonzero LoopNum, each side of LoopNum is reversed
                ' separately. With 100 records and LoopNum 3, the order becomes 2, 1, 0, 99, 98
                ' ... 3.
                Array.Reverse(EventRecord, 0, LoopNum)
                Array.Reverse(EventRecord, LoopNum, TotalData - LoopNum)
            End If
        End If

        RaiseEvent ReadOverEvent()
        Return True
    End Function
    '----------------------------------------------

    Public Event Clear_Event As Clear_EventEventHandler
    Public Delegate Sub Clear_EventEventHandler()
    ''' <summary>
    ''' Writes 0 to the header registers at EventAddr and EventAddr + 1 using function code 6 and
    ''' station address 0 instead of ModAddr. It stops at the first failed write and returns False
    ''' without raising Clear_Event. EventRecord is not changed here.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If ReadWriteData(0, 6, &H2710, 0, 0, -1, 100) = False Then Exit Function
        If ReadWriteData(0, 6, &H2711, 0, 0, -1, 100) = False Then Exit Function
        RaiseEvent Clear_Event()
        ClearEvent = True
    End Function


    ''' <summary>
    ''' Indexed by the event type taken from the high byte of record word 0. Index 3 has no item
    ''' table in ReadEventlogF.
    ''' </summary>
    Public Event_Type_C() As String = {"动作事件", "警告事件", "故障事件", "操作事件"}
    Public Event_Type_TW() As String = {"動作事件", "警告事件", "故障事件", "操作事件"}
    Public Event_Type_E() As String = {"Action Event", "Warn Event", "Fault Event", "Operation Event"}
    '动作事件
    Public 动作_Info_C() As String = {"S1合闸输出", "S2合闸输出", "分闸输出", _
        "S1同步合闸", "S2同步合闸", "NEL1跳闸", "NEL2跳闸", "NEL3跳闸", _
        "发电机组开机", "S1发电机组开机", "S2发电机组开机", _
        "发电机组停机", "S1发电机组停机", "S2发电机组停机", _
        "自动模式", "手动模式", _
        "保留", "保留", "保留", "保留", "保留"}

    ''' <summary>
    ''' The C, TW and E tables of each group must keep the same order and length, because a single
    ''' index from the record is passed to GetDisplayStr alongside all three.
    ''' </summary>
    Public 动作_Info_TW() As String = {"S1投入輸出", "S2投入輸出", "切離輸出", _
        "S1同步投入", "S2同步投入", "NEL1跳脫", "NEL2跳脫", "NEL3跳脫", _
        "發電機啟動", "S1發電機啟動", "S2發電機啟動", _
        "發電機停機", "S1發電機停機", "S2發電機停機", _
        "自動模式", "手動模式", _
        "保留", "保留", "保留", "保留", "保留"}

    Public 动作_Info_E() As String = {"Closing S1", "Closing S2", "Opening", _
        "Sync Closing S1", "Sync Closing S2", "NEL 1 Trip", "NEL 2 Trip", "NEL 3 Trip", _
        "Genset Start", "S1 Genset Start", "S2 Genset Start", _
        "Genset Stop", "S1 Genset Stop", "S2 Genset Stop", _
        "Auto Mode", "Manual Mode", _
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
    '警告事件
    Public 警告_Info_C() As String = {"S1负载过流警告", "S2负载过流警告", _
                                         "强制分断警告报警", "电池欠压警告", _
                                       "电池过压警告", "同步失败警告", _
                                      "开关输出电压异常警告", "母线电压异常警告"}

    Public 警告_Info_TW() As String = {"S1負載過電流警告", "S2負載過電流警告", _
                                         "強制分斷警告報警", "電池低電壓警告", _
                                       "電池過電壓警告", "同步失敗警告", _
                                      "開關輸出電壓異常警告", "母線電壓異常警告"}

    Public 警告_Info_E() As String = {"S1 Over Current Warn", "S2 Over Current Warn", _
                                        "Forced Open Warn", "Battery Under Volt", _
                                      "Battery Over Volt", "Sync Fail Warn", _
                                     "SW Output Volt Warn", "Bus Volt Abnormal"}
    '故障事件 

    Public 故障_Info_C() As String = {"S1合闸失败", "S1分闸失败", "S2合闸失败", _
                                         "S2分闸失败", "S1负载过流跳闸", _
                                         "S2负载过流跳闸", "强制分断故障报警", _
                                       "S1发电机组故障", "S2发电机组故障", _
                                       "开关脱扣报警", "同步失败故障", "两路同时合闸故障", _
                                      "S1负载端无电故障", "S2负载端无电故障", _
									"开关输出电压异常故障"}

    Public 故障_Info_TW() As String = {"S1投入失敗", "S1切離失敗", "S2投入失敗", _
                                         "S2切離失敗", "S1負載過電流跳脫", _
                                         "S2負載過電流跳脫", "強制分斷故障報警", _
                                       "S1發電機故障", "S2發電機故障", _
                                       "開關跳脫警報", "同步失敗故障", "兩路同時合閘故障", _
                                      "S1負載端無電故障", "S2負載端無電故障", _
									"開關輸出電壓異常故障"}

    Public 故障_Info_E() As String = {"S1 Failed to Close ", "S1 Failed to Open ", "S2 Failed to Close ", _
                                         "S2 Failed to Open ", "S1 Over Current Trip", "S2 Over Current Trip", _
                                       "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault", "Switch Trip Alarm", _
                                       "Sync Fail Fault", "Simult. Dual Close", _
                                      "S1 Load End Dead", "S2 Load End Dead", _
									"SW Output Volt Fault"}


    ''' <summary>
    ''' Indexed by the low byte of record word 18, while the S2 tables below are indexed by the high
    ''' byte.
    ''' </summary>
    Public Volt_status1_C() As String = {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", _
                                         "S1电压过高", "S1电压过低", "S1频率过高", "S1频率过低", _
                                         "S1缺相", "S1逆相序"}

    Public Volt_status1_TW() As String = {"S1正常鑒別", "S1异常鑒別", "S1電壓正常", "S1電壓無", _
                                         "S1電壓過高", "S1電壓過低", "S1頻率過高", "S1頻率過低", _
                                         "S1缺相", "S1逆相序"}

    Public Volt_status1_E() As String = {"S1 Normal Delay", "S1 Abnormal Delay", "S1 Normal", "S1 Inactive", _
                                         "S1 Over Volt", "S1 Under Volt", "S1 Over Freq ", "S1 Under Freq", _
                                         "S1 Loss Of Phase", "S1 Phase Seq Wrong"}

    Public Volt_status2_C() As String = {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", _
                                         "S2电压过高", "S2电压过低", "S2频率过高", "S2频率过低", _
                                         "S2缺相", "S2逆相序"}

    Public Volt_status2_TW() As String = {"S2正常鑒別", "S2异常鑒別", "S2電壓正常", "S2電壓無", _
                                         "S2電壓過高", "S2電壓過低", "S2頻率過高", "S2頻率過低", _
                                         "S2缺相", "S2逆相序"}

    Public Volt_status2_E() As String = {"S2 Normal Delay", "S2 Abnormal Delay", "S2 Normal", "S2 Inactive", _
                                         "S2 Over Volt", "S2 Under Volt", "S2 Over Freq ", "S2 Under Freq", _
                                         "S2 Loss Of Phase", "S2 Phase Seq Wrong"}

End Module
