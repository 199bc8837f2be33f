''' <summary>
''' Module-wide state shared by the helpers and screens: live register buffers, configuration and
''' calibration arrays, curve and event-record layouts, limit tables, adjustment tolerances and
''' password values. Nothing here runs by itself. Other code indexes these fields directly, so the
''' declared sizes are what that code relies on.
''' </summary>
Public Module Define_HBMU300


    ''' <summary>
    ''' Set True by the Tmr_Rxd elapsed handler and cleared by each waiter before it arms the timer.
    ''' </summary>
    Public Tmr_Rxd_Flag As Boolean

    Public ReadModdataCount As Integer
    Public JumpRegData As UInt16()

    #Region "曲线设置"
    Structure Curve
        Dim Points() As System.Drawing.Point
    End Structure


    Structure _CurveDefine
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

    Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
    End Enum

    Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Public BigConfig_BMUConfig As BigConfig
    Public DisCurve As Curve


    Public CurveDefine As _CurveDefine
    #End Region

    ''' <summary>
    ''' Nine words, indices 0 to 8, whose bits SetInput and SetLedOutPut test.
    ''' </summary>
    Public RealTimeByteData(8) As UShort
    Public RealTimeData(111) As UInt16
    ''' <summary>
    ''' Declared (27), so it holds 28 words, one more than InitValue_BMUConfig.
    ''' </summary>
    Public BmuConfigData(27) As UInt16
    Public BmuNTCData(136) As UInt16

    ''' <summary>
    ''' Cleared by RestoreInitPassword.
    ''' </summary>
    Public IFWriteContrPassword As Boolean

    Public ModPassword As UInt16


    Public JZSJData(67) As UInt16
    Public JZDataBuf(67) As Long
    Public JZCSData(67) As UInt16

    Public Const EventAddr As UInt32 = &H2710UI
    Public Const EventCount As UInt16 = 398

    Public JumpIndexs As New List(Of UInt16)

    Public EventRecord() As _EventRecord

    Structure _Config_string
        Dim 控制器描述1 As String
        Dim 控制器描述2 As String
    End Structure

    Public Config_string As _Config_string

    Structure _EventRecord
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
    ''' 充电限流表
    ''' </summary>
    Public ChgLimitArray(12, 12) As UInt16

    ''' <summary>
    ''' 放电限流表
    ''' </summary>
    Public DsgLimitArray(12, 12) As UInt16

    ''' <summary>
    ''' 量测调整界面总电压误差限
    ''' </summary>
    Public OverallVD As Double = 0.01
    ''' <summary>
    ''' 量测调整界面自定义电压调整量
    ''' </summary>
    Public CustomOverallVD As Double = 3.2

    Public CustomOverallVDIsCheck As Boolean = False
    ''' <summary>
    ''' 量测调整界面总温度误差限
    ''' </summary>
    Public OverallTD As Double = 1
    ''' <summary>
    ''' 量测调整界面自定义温度调整量
    ''' </summary>
    Public CustomOverallTD As Double = 25

    Public CustomOverallTDIsCheck As Boolean = False

    Public ContrPassword As UInt16 = 318

End Module
