Imports NorleNix
''' <summary>
''' Module members are shared, so every form reads and writes this one copy.
''' </summary>
Module Define_HBCU200
    ''' <summary>
    ''' Points is Nothing until it is sized.
    ''' </summary>
    Public Structure Curve
        '曲线结构
        Dim Points() As Point '标记点5个
    End Structure
    Public Tmr_Rxd_Flag As Boolean     '延时接收定时标志
    Public ReadModdataCount As Integer    '读数据计次
    Public Read_Config_Flag As Boolean ' 读取系统参数，设置参数标志
    Public RealTimeDataFlag As Boolean '读实时数据标志  [2001]='o'
    Public RealTimeDataFirstOkFlag As Boolean '读实时数据标志     '初次读遥测数据OK

    Public BigConfig_2000 As BigConfig  ' 分区 0-BigConfig_2000起始 2000参数量
    Public BigConfig_2100 As BigConfig  ' 分区 1-BigConfig_2100起始 2100参数量
    Public BigConfig_2200 As BigConfig  ' 分区 2-BigConfig_2200起始 2200参数量
    Public BigConfig_2300 As BigConfig  ' 分区 3-BigConfig_2300起始 2300参数量
    Public BigConfig_2400 As BigConfig  ' 分区 4-BigConfig_2400起始 2400参数量
    Public BigConfig_2500 As BigConfig  ' 分区 5-BigConfig_2500起始 2500参数量

    Public BigConfig_3500 As BigConfig  ' 告警屏蔽
    Public BigConfig_4500 As BigConfig  ' 校准参数

    ''' <summary>
    ''' VB bounds are inclusive, so (14) gives 15 entries, indexed 0 to 14.
    ''' </summary>
    Public RealTimeByteData(14) As UShort '速度、速度目标、 起动计数、 电池电压、 发动机温度、 油压、 燃油液位、 相序、 频率差值、 压力状态、断相状态、 电压差值
    Public CellBalance(33) As Object   ' 均衡状态
    Public RealTimeData(88) As UShort '电源、发电――三相，三线电压；频率; 断路器状态；电流；功率

    ''' <summary>
    ''' 501 entries (0 to 500), which covers ReadVTMaxCount of 500 whether reads start at index 0 or
    ''' 1.
    ''' </summary>
    Public BmuCellData(500) As UShort ' 电池单节电压
    Public BmuTempData(500) As UShort ' 电池电应温度
    Public BmuConTempData(100) As UShort ' BMU温度值

    ''' <summary>
    ''' Long can hold values outside the 0 to 65535 range of the UShort arrays next to it.
    ''' </summary>
    Public JZDataBuf(20) As Long '缓存校准值
    Public JZSJData(20) As UShort  ' 数据值
    Public JZCSData(20) As UShort  ' 参数下限值

    ''' <summary>
    ''' Each table is 13 by 13, indexed 0 to 12 in both dimensions.
    ''' </summary>
    Public ChgLimitArray(12, 12) As UShort, DsgLimitArray(12, 12) As UShort
    ' 选择读的BMU电池单节电压开始节数 及个数
    Public ReadVTMaxCount As UShort = 500
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine
    Public Enum _Curve_Type
        温度 = 0
        油压 = 1
        液位 = 2
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        '    (分度号A)100欧姆镍（测量范围-100―+100摄氏度）
        自定义4_20mA = 1
        '    (2)4-20mA测量转换(0-5000欧姆）
        自定义0_5V = 2
        '    (0-5000欧姆)
        自定义电流电压曲线 = 3
        '    (测量范围4―20mA、0―５V）
    End Enum
    Public Structure _CurveDefine
        Public Curve_Pro As Boolean  ' 显示曲线
        Public Curve_Pro_BaseX As Integer ' 显示曲线左上角X
        Public Curve_Pro_BaseY As Integer ' 显示曲线左上角Y
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean  ' 使用曲线
        Public Curve_DefineName As _Curve_DefineName  ' 曲线长度
        Public Curve_Index As Byte  ' 曲线长度
        Public Curve_Name As String  ' 设备名称
        Public Curve_Caption As String  ' 设备名称
    End Structure

    Public Config_string As _Config_string
    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
    End Structure

    '系统设置==写功能码密码
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort
    Public tempPassword As UShort = 1234
    Public ContrPassword As UShort = 318
End Module
