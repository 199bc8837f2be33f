''' <summary>
''' Module holding program-wide shared state: read counters and flags, fixed-size UShort buffers for
''' real-time, cell, temperature and calibration data, BigConfig instances, curve settings, two
''' limit tables and password values. It also declares the curve, config-string and event-record
''' types these fields use. Because module members are shared, any code in the project reads and
''' writes them directly.
''' </summary>
Module Define_HBCU300

    Public ReadVTMaxCount As UShort = 500
    Public ReadModdataCount As Integer ' 读不同数据组数计数
    Public Read_Config_Flag As Boolean   ' 是否扫描配置完成

    Public RealTimeDataFlag As Boolean
    Public RealTimeDataFirstOkFlag As Boolean
    ''' <summary>
    ''' VB array bounds are inclusive, so RealTimeByteData holds 58 elements (0 to 57) and
    ''' RealTimeData holds 147.
    ''' </summary>
    Public RealTimeByteData(57) As UShort ' 实时数据
    Public RealTimeData(146) As UShort ' 实时数据


    ''' <summary>
    ''' Each of these two buffers holds 501 elements (0 to 500), and ReadVTMaxCount also starts at
    ''' 500.
    ''' </summary>
    Public BmuCellData(500) As UShort ' BMU单体电池电压
    Public BmuTempData(500) As UShort ' BMU单体电池温度
    Public BmuConTempData(100) As UShort ' 控制器温度

    Public JZSJData(20) As UShort

    ''' <summary>
    ''' JZDataBuf uses Long rather than UShort, so it can hold negative or larger values; all three
    ''' arrays here hold 21 elements.
    ''' </summary>
    Public JZDataBuf(20) As Long

    Public JZCSData(20) As UShort


    Public BigConfig_2000 As BigConfig '基本参数配置
    Public BigConfig_2100 As BigConfig '基本参数配置
    Public BigConfig_2300 As BigConfig '基本参数配置
    Public BigConfig_2400 As BigConfig '基本参数配置
    Public BigConfig_2500 As BigConfig '基本参数配置
    Public BigConfig_2600 As BigConfig '基本参数配置
    Public BigConfig_2700 As BigConfig '基本参数配置
    Public BigConfig_3700 As BigConfig '基本参数配置
    Public DisCurve As Curve

    Public CurveDefine As _CurveDefine
    ''' <summary>
    ''' Each table is 18 by 18, indexed 0 to 17 in both dimensions.
    ''' </summary>
    Public ChgLimitArray(17, 17) As UShort ' 允许充电时间
    Public DsgLimitArray(17, 17) As UShort ' 允许放电时间

    Public IFWriteContrPassword As Boolean
    '控制器密码设置
    Public tempPassword As UShort = 1234
    Public ContrPassword As UShort = 318
    ''' <summary>
    ''' Left unassigned, so it is 0 until set.
    ''' </summary>
    Public ModPassword As UShort

    Public Structure Curve
        ''' <summary>
        ''' Dynamic array; it is Nothing until assigned or ReDim'd.
        ''' </summary>
        Public Points() As Point
    End Structure
    ''' <summary>
    ''' Values start at 0, so 温度=0, 油压=1 and 液位=2, matching the Curve_Type comment.
    ''' </summary>
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public Structure _CurveDefine
        Public Curve_Pro As Boolean   ' 曲线是否配置标志true 已配置
        Public Curve_Pro_BaseX As Integer '曲线配置基准X
        Public Curve_Pro_BaseY As Integer
        Public Curve_Type As _Curve_Type ' 曲线类型(0,1,2) 温度、油压、液位
        Public Curve_User As Boolean    ' 是否是用户自定义曲线
        Public Curve_DefineName As _Curve_DefineName  '  曲线自定义名称
        Public Curve_Index As Byte   ' 曲线索引 
        Public Curve_Name As String  ' 曲线文件名
        Public Curve_Caption As String  ' 曲线描述
    End Structure

    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
    End Enum
    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
    End Structure
    Public Const EventCount As UShort = 398
    ''' <summary>
    ''' Every field is a String, so numeric readings are kept as text.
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

    Public Config_string As _Config_string

End Module
