' Declares shared, module-wide state that any code in the project can read or write: flags,
' counters, fixed-size UShort buffers, curve and event-record structures, configuration instances
' and password values. Nothing here runs logic, so the order and consistency of updates depend
' entirely on the callers. Option Strict Off allows implicit and late-bound conversions, which the
' Object-typed array relies on.
Option Strict Off
Option Explicit On
Module Define_HBCU100
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' VB array bounds are inclusive upper bounds, so (12, 12) gives 13 by 13 elements indexed 0 to
    ''' 12, and RealTimeData(88) holds 89 values.
    ''' </summary>
    Public ChgLimitArray(12, 12) As UShort
    Public DsgLimitArray(12, 12) As UShort
    Public RealTimeByteData(14) As UShort
    ''' <summary>
    ''' Each slot is Object and starts as Nothing until assigned.
    ''' </summary>
    Public CellBalance(33) As Object
    Public RealTimeData(88) As UShort
    Public BmuCellData(500) As UShort
    Public BmuTempData(500) As UShort
    Public BmuConTempData(100) As UShort
    Public Structure Curve
        ''' <summary>
        ''' Points has no size, so DisCurve.Points is Nothing until an array is assigned.
        ''' </summary>
        Dim Points() As Point
    End Structure
    Public DisCurve As Curve
    Public Structure _CurveDefine
        Dim Curve_Pro As Boolean
        Dim Curve_Pro_BaseX As Integer
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure
    Public Enum _Curve_Type
        温度 = 0
        油压 = 1
        液位 = 2
    End Enum
    ''' <summary>
    ''' Being a structure, CurveDefine is copied on assignment, so edits to a copy do not reach this
    ''' field.
    ''' </summary>
    Public CurveDefine As _CurveDefine
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
        自定义电流电压曲线 = 3
    End Enum
    Public BigConfig_2000 As BigConfig
    Public BigConfig_2100 As BigConfig
    Public BigConfig_2200 As BigConfig
    Public BigConfig_2300 As BigConfig
    Public BigConfig_2400 As BigConfig
    Public BigConfig_2500 As BigConfig
    Public BigConfig_3500 As BigConfig
    Public IFWriteContrPassword As Boolean
    Public tempPassword As UShort = 1234
    Public ContrPassword As UShort = 318
    Public ModPassword As UShort
#Region "事件"
    Public Const EventAddr As UInteger = 10000
    Public Const EventCount As UShort = 398
    ''' <summary>
    ''' Declared without bounds, EventRecord stays Nothing until sized with ReDim.
    ''' </summary>
    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' Every field is a String, so readings are stored as formatted text rather than numbers.
    ''' </summary>
    Public Structure _EventRecord
    
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim 市电UAB As String
        Dim 市电UBC As String
        Dim 市电UCA As String
        Dim 市电频率 As String
        Dim 发电UAB As String
        Dim 发电UBC As String
        Dim 发电UCA As String
        Dim 发电频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 水温温度值 As String
        Dim 油压值 As String
        Dim 液位值 As String
        Dim 转速 As String
        Dim 电池电压 As String
        Dim 有功功率 As String
    End Structure
#End Region
    Public Structure _Config_string
        Dim 控制器描述1 As String
        Dim 控制器描述2 As String
    End Structure
    Public Config_string As _Config_string
    Public BmuCount As Integer
    Public JZSJData(20) As UShort
    ''' <summary>
    ''' Long here, unlike the UShort neighbours, allows values above 65535 or below zero.
    ''' </summary>
    Public JZDataBuf(20) As Long
    Public JZCSData(20) As UShort
End Module
