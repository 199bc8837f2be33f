Module Enums

    ''' <summary>
    ''' Base address for the module information block; the enum below gives word offsets from it.
    ''' </summary>
    Public Const Addr_ModuleInfo_Fun04 As UInt32 = &HC350
    ''' <summary>
    ''' Offsets run 0 to 39 with no gaps; 总数 is the count, not a register.
    ''' </summary>
    Public Enum ModuleInfo_Fun04
        模块型号字符1 = 0 ' %M0
        模块型号字符2 = 1 ' %M1
        模块型号字符3 = 2 ' %M2
        模块型号字符4 = 3 ' %M3
        模块型号字符5 = 4 ' %M4
        模块型号字符6 = 5 ' %M5
        模块型号字符7 = 6 ' %M6
        模块型号字符8 = 7 ' %M7
        模块型号字符9 = 8 ' %M8
        模块型号字符10 = 9 ' %M9
        下位机版本字符1 = 10 ' %M10−−都在低字节
        下位机版本字符2 = 11 ' %M11
        下位机版本字符3 = 12 ' %M12
        下位机版本字符4 = 13 ' %M13
        下位机版本字符5 = 14 ' %M14
        模块子型号 = 15 ' %M15
        兼容上位机版本号1 = 16 ' %M16
        兼容上位机版本号2 = 17 ' %M17
        定制标识 = 18 ' %M18
        通信下位机版本 = 19 ' %M19
        ''' <summary>
        ''' BootLoader, software and hardware each use five words in the same order: version,
        ''' revision, year, month, day.
        ''' </summary>
        BootLoader版本 = 20 ' %M20
        BootLoader修订版本 = 21 ' %M21
        BootLoader发布年 = 22 ' %M22
        BootLoader发布月 = 23 ' %M23
        BootLoader发布日 = 24 ' %M24
        软件版本 = 25 ' %M25
        软件修订版本 = 26 ' %M26
        软件发布年 = 27 ' %M27
        软件发布月 = 28 ' %M28
        软件发布日 = 29 ' %M29
        硬件版本 = 30 ' %M30
        硬件修订版本 = 31 ' %M31
        硬件发布年 = 32 ' %M32
        硬件发布月 = 33 ' %M33
        硬件发布日 = 34 ' %M34
        产品名称 = 35 ' %M35
        产品型号 = 36 ' %M36
        模块ID低 = 37 ' %M37
        模块ID高 = 38 ' %M38
        保留0 = 39 ' %M39
        总数 = 40
    End Enum
    ''' <summary>
    ''' Values of Common.OperatePower as NorleNix's InPW sets them: 0 no password entered, 2 wrong password.
    ''' </summary>
    Public Enum _OperatePower
        NoPassWord = 0
        PassWordError = 2
    End Enum
End Module
