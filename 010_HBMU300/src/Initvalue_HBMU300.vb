''' <summary>
''' Fills the 27-word default configuration table and wraps it in BigConfig_BMUConfig, which stays
''' Nothing until SetInitvalue runs.
''' </summary>
Public Module Initvalue_HBMU300
    ''' <summary>
    ''' 模块的预设值
    ''' </summary>
    Public InitValue_BMUConfig(26) As UInt16

    Public Sub SetInitvalue()
        InitValue_BMUConfig(0) = 0
        InitValue_BMUConfig(1) = 0
        InitValue_BMUConfig(2) = 0
        InitValue_BMUConfig(3) = 0
        InitValue_BMUConfig(4) = 0
        InitValue_BMUConfig(9) = 0
        InitValue_BMUConfig(10) = 0

        InitValue_BMUConfig(11) = 3450      '率充电终止电压
        InitValue_BMUConfig(12) = 50        '恒压降流阀值
        InitValue_BMUConfig(13) = 35        '预放电触发电压
        InitValue_BMUConfig(14) = 25        '预放电终止电压
        InitValue_BMUConfig(15) = 0         '初始SOC
        InitValue_BMUConfig(16) = 1         '电池数量

        ' Indices 5 to 8 and 17 to 26 are not assigned here.
        BigConfig_BMUConfig = New BigConfig(InitValue_BMUConfig, 200, 27, "BMUConfig")
    End Sub

End Module
