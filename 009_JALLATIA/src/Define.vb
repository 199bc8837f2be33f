' Holds the program's shared state as public module fields: password flags, seven init keys with
' their values, the current and monitored controller objects, run time, configuration and
' calibration buffers, and module info words. Any code in the project can read or change these
' fields directly, and this module sets no order of access.
Option Explicit On
Option Strict On
Imports NorleNix.Resources.FormResources
Imports NorleNix
Module Define
    '程序密码标识
    Public IFWriteContrPassword As Boolean
    Public SoftPassword As UInt16 = &H13E
    '控制器密码
    Public ContrPassword As UInt16
    Public InitStr() As String = { _
                                        "模块", _
                                        "语言", _
                                        "端口", _
                                        "技术员1", _
                                        "技术员2", _
                                       "工程师", _
                                        "Update"}
    ''' <summary>
    ''' Upper bound 6 gives seven slots, one for each InitStr key at the same index.
    ''' </summary>
    Public InitValue(6) As String

    '***********************************全局变量

    Public WithEvents CurrentContr As NorleNix.Common '当前控制器

    Public WithEvents CurrentMonitorContr As New NorleNix.Common '当前监视控制器

    Public RunTimeH As UInt16 '当前工作时
    Public RunTimeM As UInt16 '当前工作分
    '通信最后一次通信的时间
    Public ComTimerLastTime As Date

    Public ReadModdataCount As Integer

    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    Public GetName() As String

    '***********************************************************参数设置当中的全局变量
    '取消定时器做扫描的操作标志 低电平取消定时器扫描
    Public CancelFlag As Byte = 1
    '参数校准当中用到的变量
    '设备值
    Public JZCSData() As UInt16
    '上位机真实值
    Public JZSJData() As UInt16
    '校准获得下位仪表的读取数值    
    Public JZDataBuf() As UInt16

    ''' <summary>
    ''' Upper bound 39 gives 40 words, matching ModuleInfo_Fun04 offsets 0 through 39 (总数 = 40).
    ''' </summary>
    Public ModuleData(39) As UInt16
    Public WriteModaddr As Byte = 0

    Public Config_string As _Config_string

    Public Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
    End Structure

End Module
