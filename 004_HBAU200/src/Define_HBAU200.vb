''' <summary>
''' Holds the program's shared, module-wide state. This includes fixed-size buffers for real-time,
''' cell and temperature data, the limit tables, the curve and event definitions, and the four
''' BigConfig fields. It also holds the flags and indices that choose which BCU or BMU is read.
''' Nothing here runs by itself: other code fills and reads these fields, and the BigConfig fields
''' stay Nothing until SetInitvalue assigns them.
''' </summary>
Module Define_HBAU200

#Region "实时数据定义"

    ''' <summary>
    ''' VB array bounds are upper indices, so this buffer holds 136 words and the BCU buffer below
    ''' holds 156.
    ''' </summary>
    Public RealTimeData_BAU(135) As UShort
    Public RealTimeData_BCU(155) As UShort
    ''' <summary>
    ''' Declared without a type, so its 34 elements (indices 0 to 33) are Object.
    ''' </summary>
    Public CellBalance(33)
    Public BmuCellData(500) As UShort
    Public BmuTempData(500) As UShort
    Public BmuConTempData(100) As UShort
    Public JZSJData(19) As UShort
    Public JZDataBuf(19) As Long
    Public JZCSData(19) As UShort

    ''' <summary>
    ''' Both limit tables are 13 by 13, with indices 0 to 12 in each dimension.
    ''' </summary>
    Public ChgLimitArray(12, 12) As UShort
    Public DsgLimitArray(12, 12) As UShort
    ''' <summary>
    ''' These hold 15 entries each, indices 0 to 14.
    ''' </summary>
    Public BMU_Cell_Counts(14) As Integer
    Public BMU_Temp_Counts(14) As Integer
#End Region

#Region "通道类型定义"
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
    End Enum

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
    Public CurveDefine As _CurveDefine

    Public ContrPassword As UShort = 318
    Public tempPassword As UShort = 1234
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort

#End Region

#Region "配置文件定义"

    Public ReadModdataCount As Integer
    Public Structure _Config_string
        Dim 控制器描述1 As String
        Dim 控制器描述2 As String
    End Structure
    Public Config_string As _Config_string

    Public BigConfig_2000 As BigConfig
    Public BigConfig_2200 As BigConfig
    Public BigConfig_2300 As BigConfig
    Public BigConfig_2400 As BigConfig

#End Region

#Region "事件记录定义"
    Public Const EventAddr As UInteger = 10000    '事件记录起始地址
    Public Const EventCount As UShort = 398     '事件记录总长度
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
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until it is sized with ReDim or assigned.
    ''' </summary>
    Public EventRecord() As _EventRecord
#End Region

#Region "模拟量曲线定义"
    Public Structure Curve
        Dim Points() As Point
    End Structure

    Public DisCurve As Curve

#End Region

    ''' <summary>
    ''' Together with BCU_ModAddr and BMU_Index below, these select which unit's data other code
    ''' reads.
    ''' </summary>
    Public Read_BCU_Flag As Boolean

    Public Read_BMU_Flag As Boolean

    Public BCU_ModAddr As Integer
    Public BMU_Index As Integer
End Module
