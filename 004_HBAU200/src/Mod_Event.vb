Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' Event log of the HBAU200: word EventAddr holds the record count (EventAddr + 1 is zeroed with it on
''' clearing), and the records follow, oldest first, from EventAddr + 2, RecLen words
''' each (EventCount = 2 + 99 records of 4 words): type (high byte) and item (low byte), year and
''' month, day and hour, minute and second (each high byte, low byte).
''' </summary>
Module Mod_Event
    Private Const RecLen As Integer = 4

    Public Event_Type_C() As String = {"无", "一级故障报警", "二级故障报警", "三级故障报警"}
    Public Event_Type_TW() As String = {"無", "一級故障報警", "二級故障報警", "三級故障報警"}
    Public Event_Type_E() As String = {"None", "Level 1 Fault Alarm", "Level 2 Fault Alarm", "Level 3 Fault Alarm"}

    ''' <summary>Reads the whole log into EventRecord, newest first.</summary>
    Public Function ReadEventlogFV1() As Boolean
        If Not ReadWriteData(ModAddr, 3, EventAddr, 2, 0, -1, 100) Then Return False
        Dim n As Integer = Math.Min(CInt(InData(0)), (EventCount - 2) \ RecLen)
        If n > 0 AndAlso Not ReadWriteData(ModAddr, 3, EventAddr + 2, n * RecLen, 0, 10, 90) Then Return False
        ReDim EventRecord(Math.Max(n, 1) - 1)
        For j As Integer = 0 To n - 1
            Dim i As Integer = j * RecLen
            EventRecord(j).EventType = SharedFun.GetLanString(InData(i) >> 8, Event_Type_C, Event_Type_TW, Event_Type_E)
            EventRecord(j).EventItem = CStr(InData(i) And &HFF)
            EventRecord(j).EventDate = "20" & Format(InData(i + 1) >> 8, "00") & "-" & Format(InData(i + 1) And &HFF, "00") & "-" & Format(InData(i + 2) >> 8, "00")
            EventRecord(j).EventTime = Format(InData(i + 2) And &HFF, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) And &HFF, "00")
        Next
        Array.Reverse(EventRecord)
        Return True
    End Function

    ''' <summary>Zeroes the count and the newest-record index.</summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(ModAddr, 6, EventAddr, 0, 0, -1, 100) Then Return False
        If Not ReadWriteData(ModAddr, 6, EventAddr + 1, 0, 0, -1, 100) Then Return False
        ReDim EventRecord(0)
        Return True
    End Function
End Module
