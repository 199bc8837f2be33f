' Reads an event log from the device, whose records each hold a four-register header followed by
' 60 measurement samples, and clears that log. ReadMoreEventlog_Big reads the header at
' MoreEventAddr to get the record count, decodes each record's header into MoreEventRecord_Big and
' reorders the list. The start address of each record is kept so that ReadMoreEventlog_Small can
' later load that record's samples into MoreEventRecord_Small. Both readers take their data from
' the shared InData buffer that ReadWriteData fills, and they also drive WorkMain_880's progress
' bar.
Imports NorleNix.Language
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module Mod_MoreEvent

#Region "数据结构"
    Public selectID As Int32

    '进入次序:00->03 
    '00H:记录数；01H:最近一次记录地址；02H:年月；03H:日时分秒
    Public Const MoreEventAddr As UInt32 = &H7530
    Public MoreEventRecord_SmallAddr As UInt32

    ''' <summary>
    ''' 总数 is 4, which is the number of header registers read per record: the type code, then the
    ''' date and time packed one byte per field.
    ''' </summary>
    Enum enum_MoreEventRecord_Big
        事件
        年月
        日时
        分秒
        总数
    End Enum
    Public MoreEventRecord_Big() As _MoreEventRecord_Big
    Structure _MoreEventRecord_Big
        Public EventType As String
        Public EventDate As String
        Public EventTime As String
        ''' <summary>
        ''' Holds the record's first register address, which is the header's address.
        ''' ReadMoreEventlog_Small adds 4 to skip the header.
        ''' </summary>
        Public MoreEvent_SmallAddr As UInt32
    End Structure

    ''' <summary>
    ''' 总数 is 15, the number of registers in one sample. Power takes two words, low word first.
    ''' </summary>
    Enum enum_MoreEventRecord_Small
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
        功率_低位
        功率_高位
        ''' <summary>
        ''' The low byte of this register feeds S1电压情况 and the high byte feeds S2电压情况.
        ''' </summary>
        S1S2电压情况
        总数
    End Enum
    Public MoreEventRecord_Small() As _MoreEventRecord_Small
    Structure _MoreEventRecord_Small
        Public VA1 As String
        Public VB1 As String
        Public VC1 As String
        Public VA2 As String
        Public VB2 As String
        Public VC2 As String
        Public IA As String
        Public IB As String
        Public IC As String
        Public 频率1 As String
        Public 频率2 As String
        Public 功率因数 As String
        Public 功率 As String
        Public S1电压情况 As String
        Public S2电压情况 As String
    End Structure

    '自动执行MS1合闸
    '自动执行MS2合闸
    '自动执行主开关分闸
    '保留
    '自动执行BPS1合闸
    '自动执行BPS2合闸
    '自动执行旁路分闸
    '保留
    '保留
    '保留
    '保留
    Public MoreEvent_C() As String = {"自动执行MS1合闸", "自动执行MS2合闸", "自动执行主开关分闸", "保留", "自动执行BPS1合闸", "自动执行BPS2合闸", "自动执行旁路分闸", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Indexed by event type code through GetDisplayStr, so all three language tables must keep the
    ''' same 11 entries in the same order.
    ''' </summary>
    Public MoreEvent_TW() As String = {"自動執行MS1合閘", "自動執行MS2合閘", "自動執行主開關分閘", "保留", "自動執行BPS1合閘", "自動執行BPS2合閘", "自動執行旁路分閘", "保留", "保留", "保留", "保留"}
    Public MoreEvent_E() As String = {"Auto MS1 Close", "Auto MS2 Close", "Auto Main Open", "Reserved", "Auto BPS1 Close", "Auto BPS2 Close", "Auto Bypass Open", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Gives 13 labels for the first 13 sample fields. The single kW label covers the power value
    ''' built from two registers.
    ''' </summary>
    Public Display_Item_C() As String = {"UA1", "UB1", "UC1", "UA2", "UB2", "UC2", "IA", "IB", "IC", "Fre.1", "Fre.2", "PF", "kW"}
#End Region

    Event ReadMoreOverEvent_Big()
    Event Clear_MoreEvent()
    ''' <summary>
    ''' Every exit, including a failure or an exception, raises ReadMoreOverEvent_Big from Finally.
    ''' </summary>
    Public Function ReadMoreEventlog_Big() As Boolean
        Const ItemLength As Int32 = 904
        Const RecordCount As Int32 = enum_MoreEventRecord_Big.总数
        Dim MoreEventTypeCode As Byte
        Dim Counter As Int16
        Dim CurrentRec As Int16
        Dim NextRec As Int16
        Try
            WorkMain_880.SetProgressBarValue(20)
            If Not ReadWriteData(ModAddr, 3, MoreEventAddr, 2, 0, -1, 100) Then
                Return False
            End If
            WorkMain_880.SetProgressBarValue(40)
            ' Register 0 is the record count and register 1 is the split point used in the
            ' reordering below.
            CurrentRec = InData(0)
            NextRec = InData(1)
            If CurrentRec = 0 Then
                ReDim MoreEventRecord_Big(-1)
                Return True
            End If
            ReDim MoreEventRecord_Big(CurrentRec - 1)

            For Counter = 0 To CurrentRec - 1
                ' Records are 904 registers apart, which is the 4 header registers plus 60 samples
                ' of 15 registers.
                If Not ReadWriteData(ModAddr, 3, MoreEventAddr + 2 + (Counter * ItemLength), RecordCount, 0, -1, 100) Then
                    Return False
                End If
                ' Spreads the progress from 40 to 90. With 3 records the bar goes to 56, then 73,
                ' then 90.
                WorkMain_880.SetProgressBarValue(40 + ((Counter + 1) * 50 \ CurrentRec))

                MoreEventTypeCode = InData(0)
                With MoreEventRecord_Big(Counter)
                    .EventType = GetDisplayStr(MoreEvent_C, MoreEvent_TW, MoreEvent_E, MoreEventTypeCode)
                    ' Each register packs two fields, low byte first. For example, 0x0718 gives
                    ' year 0x18 (24, shown as "2024") and month 07.
                    .EventDate = "20" & Right(Format(InData(1) Mod 256, "00"), 2) & _
                    "-" & Right(Format(InData(1) >> 8, "00"), 2) & _
                    "-" & Right(Format(InData(2) Mod 256, "00"), 2)
                    .EventTime = Format(InData(2) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00")
                    .MoreEvent_SmallAddr = MoreEventAddr + 2 + (Counter * ItemLength)
                End With

            Next
            WorkMain_880.SetProgressBarValue(95)

            ' Above 4 records with a nonzero NextRec, the two slices are reversed separately. With
            ' 5 records and NextRec 2, read order 0,1,2,3,4 becomes 1,0,4,3,2.
            If CurrentRec < 5 Then
                Array.Reverse(MoreEventRecord_Big)
            ElseIf NextRec = 0 Then
                Array.Reverse(MoreEventRecord_Big)
            Else
                Array.Reverse(MoreEventRecord_Big, 0, NextRec)
                Array.Reverse(MoreEventRecord_Big, NextRec, CurrentRec - NextRec)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Const RecordCount As Int32 = enum_MoreEventRecord_Small.总数
        Dim Counter As Int16
        Dim i As Int32
        Try
            ' Reads 15 × 60 = 900 registers in one request. The call passes 0 where the header
            ' read passes -1.
            If Not ReadWriteData(ModAddr, 3, startAddr + 4, RecordCount * 60, 0, 0, 90) Then
                Return False
            End If
            ReDim MoreEventRecord_Small(59)
            For Counter = 0 To 59
                i = Counter * RecordCount
                With MoreEventRecord_Small(Counter)
                    ' A value of 0xFFFF is shown as 0 for every field.
                    .VA1 = IIf(InData(i + 0) <> &HFFFF, InData(i + 0), 0)
                    .VB1 = IIf(InData(i + 1) <> &HFFFF, InData(i + 1), 0)
                    .VC1 = IIf(InData(i + 2) <> &HFFFF, InData(i + 2), 0)
                    .VA2 = IIf(InData(i + 3) <> &HFFFF, InData(i + 3), 0)
                    .VB2 = IIf(InData(i + 4) <> &HFFFF, InData(i + 4), 0)
                    .VC2 = IIf(InData(i + 5) <> &HFFFF, InData(i + 5), 0)

                    ' Currents are scaled by 10 and frequency and power factor by 100, so a raw
                    ' value of 5000 becomes "50.00".
                    .IA = Format(IIf(InData(i + 6) <> &HFFFF, InData(i + 6), 0) / 10, "0.0")
                    .IB = Format(IIf(InData(i + 7) <> &HFFFF, InData(i + 7), 0) / 10, "0.0")
                    .IC = Format(IIf(InData(i + 8) <> &HFFFF, InData(i + 8), 0) / 10, "0.0")

                    .频率1 = Format(IIf(InData(i + 9) <> &HFFFF, InData(i + 9), 0) / 100, "0.00")
                    .频率2 = Format(IIf(InData(i + 10) <> &HFFFF, InData(i + 10), 0) / 100, "0.00")
                    .功率因数 = Format(IIf(InData(i + 11) <> &HFFFF, InData(i + 11), 0) / 100, "0.00")
                    ' Builds high × 65536 + low before scaling by 10. With high 1 and low 0x86A0
                    ' the sum is 100000, shown as "10000.0".
                    .功率 = Format(Cint32(CUInt(IIf(InData(i + 13) <> &HFFFF, InData(i + 13), 0) * 65536.0 + _
                                  IIf(InData(i + 12) <> &HFFFF, InData(i + 12), 0))) / 10, "0.0")

                    ' IIf evaluates both branches, so GetDisplayStr runs even when the register is
                    ' 0xFFFF.
                    .S1电压情况 = IIf(InData(i + 14) <> &HFFFF, _
                    GetDisplayStr(Mod_Event.Volt_status1_C, Mod_Event.Volt_status1_TW, Mod_Event.Volt_status1_E, InData(i + 14) And 255), 0)
                    .S2电压情况 = IIf(InData(i + 14) <> &HFFFF, _
                    GetDisplayStr(Mod_Event.Volt_status2_C, Mod_Event.Volt_status2_TW, Mod_Event.Volt_status2_E, InData(i + 14) >> 8), 0)
                End With
            Next
            WorkMain_880.SetProgressBarValue(100)

            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Writes zero with function code 6 to the count register and the split register. Unlike the
    ''' reads, this call uses 0 instead of ModAddr as the first argument. Clear_MoreEvent is raised
    ''' only if both writes succeed.
    ''' </summary>
    Public Function ClearMoreEvent() As Boolean
        If Not ReadWriteData(0, 6, MoreEventAddr, 0, 0, -1, 100) Then
            Return False
        End If
        If Not ReadWriteData(0, 6, MoreEventAddr + 1, 0, 0, -1, 100) Then
            Return False
        End If
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

End Module
