''' <summary>
''' Declares the shared, module-level state that other code reads and writes: a 160-element
''' real-time register buffer, eight configuration groups of type BigConfig, small working arrays,
''' controller and Modbus password values, sensor-curve and controller-description records, and the
''' layout of a Modbus event record. Nothing here runs. The BigConfig groups get their values in
''' SetInitvalue, so that must run before they are used.
''' </summary>
Module Define_880
    '-----------------------------------
    '数据数组定义
    '-----------------------------------
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    '实时数据
    Public RealTimeData(159) As UShort
    '参数数据
    Public BigConfig_2000, BigConfig_2200, BigConfig_2400, BigConfig_2600, _
           BigConfig_2800, BigConfig_3000, BigConfig_3200, BigConfig_3400 As BigConfig
    '寄存器数据
    '临时数组
    ''' <summary>
    ''' Visual Basic array bounds are last indexes, so these arrays hold 13 and 31 elements, not 12
    ''' and 30.
    ''' </summary>
    Public RealTimeByteData(12) As UShort
    Public JZSJData(30) As UShort
    ''' <summary>
    ''' Same 31-element length as JZSJData and JZCSData, but typed Integer instead of UShort, so it
    ''' can hold values outside 0 to 65535.
    ''' </summary>
    Public JZDataBuf(30) As Integer
    Public JZCSData(30) As UShort
    '读写控制器密码
    Public ContrPassword As UShort = 318
    Public IFWriteContrPassword As Boolean

    'Modbus密码
    Public ModPassword As UShort
    '传感器曲线
    Public Structure Curve
        Public Points() As System.Drawing.Point
    End Structure
    Public DisCurve As Curve

    Public CurveDefine As _CurveDefine
    Public Structure _CurveDefine
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure

    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    '控制器描述
    Public Config_string As _Config_string
    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
    End Structure
    'Modbus事件记录
    Public Const EventAddr As UInteger = 10000
    Public Const EventCount As UShort = 398     '总记录数
    ''' <summary>
    ''' Declared without a size, so it has no elements until code sizes it with ReDim, and indexing
    ''' it before that throws.
    ''' </summary>
    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' Every field is a String, so the numeric readings in a record are held as text.
    ''' </summary>
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String
        Public 发电UAB As String
        Public 发电UBC As String
        Public 发电UCA As String
        Public 发电频率 As String
        Public A相电流 As String
        Public B相电流 As String
        Public C相电流 As String
        Public 水温温度值 As String
        Public 油压值 As String
        Public 液位值 As String
        Public 转速 As String
        Public 电池电压 As String
        Public 有功功率 As String
    End Structure
End Module
