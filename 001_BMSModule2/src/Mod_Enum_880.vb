''' <summary>
''' Holds a Modbus register map: public UInt16 fields give each block's base address, and enums give
''' offsets inside a block. VB numbers enum members from 0 in declaration order, so a member's value
''' is its position. The trailing 总数 member therefore equals the number of entries before it and can
''' serve as a read length. JianKong names 13 status words, and the JianKong0 to JianKong12 enums
''' name the 16 bit positions inside each word. The address fields are not Const, so any code can
''' reassign them, and every user of the module then sees the new value.
''' </summary>
Module Mod_Enum_880

    ''' <summary>
    ''' 0x1F4=500写寄存器，功能码06
    ''' </summary>
    Public Addr_JianKong As UInt16 = 500
    ''' <summary>
    ''' 监控命令，只读寄存器，功能码02，04
    ''' </summary>
    Public Enum JianKong
        ''' <summary>
        ''' Each member's value is the word index counted from 0, so JianKong12 is 12 and 总数 is 13.
        ''' Inserting or reordering members shifts every later index.
        ''' </summary>
        JianKong0

        JianKong1
        JianKong2
        JianKong3
        JianKong4

        JianKong5
        JianKong6
        JianKong7
        JianKong8

        JianKong9
        JianKong10
        JianKong11
        JianKong12

        总数
    End Enum
    ''' <summary>
    ''' Bit positions of status word 0. Values run 0 to 15 and 总数 is 16. Each reserved name such as
    ''' 保留3 sits exactly at the position its number gives, which keeps later members aligned. Used
    ''' as a mask, position n is 1 &lt;&lt; n.
    ''' </summary>
    Public Enum JianKong0
        公共报警

        公共警告报警
        公共故障报警
        保留3

        保留4
        保留5
        音响报警
        保留7

        自动模式
        保留9
        ''' <summary>
        ''' S1主用 is 10, S2主用 is 11 and S3主用 is 12, so S2 as main source masks as 1 &lt;&lt; 11 =
        ''' 2048.
        ''' </summary>
        S1主用
        S2主用

        S3主用
        保留13
        保留14
        发电机组开机输出

        总数
    End Enum

    ''' <summary>
    ''' Status word for S1. JianKong2 and JianKong11 repeat this layout for S2 and S3, so a given
    ''' position means the same condition on each source. The exception is position 15, which is
    ''' reserved here but holds 旁路自动状态 in JianKong11.
    ''' </summary>
    Public Enum JianKong1
        S1电压正常

        S1电压异常
        S1电压瞬时异常
        保留3

        保留4
        保留5
        保留6

        S1发电机组开机输出
        ''' <summary>
        ''' Positions 8 to 14 give the specific condition behind 异常: 无 8, 过高 9, 过低 10, frequency
        ''' high 11 and low 12, 缺相 13, 逆相序 14. For example, over-voltage masks as 1 &lt;&lt; 9 =
        ''' 512.
        ''' </summary>
        S1电压无
        S1电压过高
        S1电压过低

        S1频率过高
        S1频率过低
        S1缺相
        S1逆相序

        保留15

        总数
    End Enum

    ''' <summary>
    ''' This enum is declared after JianKong1 but describes word 10. Only the member order inside
    ''' each enum sets values, not where the enum sits in the module. Its named positions are 0, 1
    ''' and 6.
    ''' </summary>
    Public Enum JianKong10
        QS3合闸控制输出
        QS3分闸控制输出
        保留2
        保留3

        保留4
        保留5
        QS3开关合闸状态
        保留7

        保留8
        保留9
        保留10
        保留11

        保留12
        保留13
        保留14
        保留15

        总数
    End Enum

    Public Enum JianKong11
        S3电压正常

        S3电压异常
        S3电压瞬时异常
        保留3

        保留4
        保留5
        保留6

        S3发电机组开机输出
        S3电压无
        S3电压过高
        S3电压过低

        S3频率过高
        S3频率过低
        S3缺相
        S3逆相序

        旁路自动状态

        总数
    End Enum

    ''' <summary>
    ''' All 16 positions of word 12 are named, so there is no reserved slot. BPS1 and BPS2 close and
    ''' open outputs take 0 to 3, and their closed states take 4 and 5.
    ''' </summary>
    Public Enum JianKong12
        BPS1合闸控制输出
        BPS1分闸控制输出
        BPS2合闸控制输出
        BPS2分闸控制输出

        BPS1合闸状态
        BPS2合闸状态
        旁路开关解锁状态
        ''' <summary>
        ''' ATSE position states run from 7 to 9 (工作, 试验, 隔离), and the bypass switch's matching
        ''' states run from 11 to 13.
        ''' </summary>
        ATSE在工作位置

        ATSE在试验位置
        ATSE在隔离位置
        ATSE开关解锁状态
        旁路开关在工作位置

        旁路开关在试验位置
        旁路开关在隔离位置
        主开关解锁输入
        旁路开关解锁输入

        总数
    End Enum
    Public Enum JianKong2
        S2电压正常

        S2电压异常
        S2电压瞬时异常
        保留3

        保留4
        保留5
        保留6

        S2发电机组开机输出
        S2电压无
        S2电压过高
        S2电压过低

        S2频率过高
        S2频率过低
        S2缺相
        S2逆相序

        保留15

        总数
    End Enum

    ''' <summary>
    ''' Close and open failures for S1, S2 and S3 occupy 1 to 7 with 3 reserved, so S2合闸失败 is 4, not
    ''' 3.
    ''' </summary>
    Public Enum JianKong3
        开关转换失败

        S1合闸失败
        S1分闸失败
        保留3

        S2合闸失败
        S2分闸失败
        S3合闸失败
        S3分闸失败

        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障报警
        S1发电机组故障

        S2发电机组故障
        开关脱扣报警
        同步失败故障
        保留15

        总数
    End Enum

    ''' <summary>
    ''' S3负载过流跳闸 (8) and S3发电机组故障 (9) sit in this warning word rather than in JianKong3 beside their
    ''' S1 and S2 counterparts. Code that scans for trips or faults must therefore read both words.
    ''' </summary>
    Public Enum JianKong4
        S1负载过流警告

        S2负载过流警告
        强制分断警告
        电池欠压警告
        电池过压警告

        同步失败警告
        S3负载过流警告
        同侧电源并联警告
        S3负载过流跳闸

        S3发电机组故障
        保留10
        保留11
        保留12

        保留13
        保留14
        保留15
        总数
    End Enum

    Public Enum JianKong5
        可编程输入口1状态
        可编程输入口2状态
        可编程输入口3状态
        可编程输入口4状态

        可编程输入口5状态
        可编程输入口6状态
        可编程输入口7状态
        可编程输入口8状态

        可编程输入口9状态
        可编程输入口10状态
        可编程输入口11状态
        可编程输入口12状态

        保留12
        保留13
        保留14
        保留15

        总数
    End Enum

    Public Enum JianKong6
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态

        可编程输出口5状态
        可编程输出口6状态
        可编程输出口7状态
        可编程输出口8状态

        可编程输出口9状态
        可编程输出口10状态
        可编程输出口11状态
        可编程输出口12状态

        ''' <summary>
        ''' The L and N supply outputs follow the twelve programmable outputs, at positions 12 and
        ''' 13.
        ''' </summary>
        L供电输出口状态
        N供电输出口状态

        保留14
        保留15
        总数
    End Enum

    Public Enum JianKong7
        ''' <summary>
        ''' Positions 0 to 5 pair MS1 and MS2: close output, then open output, then closed state. So
        ''' MS2开关合闸状态 is 5.
        ''' </summary>
        MS1合闸控制输出
        MS1分闸控制输出
        MS2合闸控制输出
        MS2分闸控制输出

        MS1开关合闸状态
        MS2开关合闸状态
        保留6
        保留7

        手动试机S1
        手动试机S2
        手动试机S3
        保留11

        远端开机带载
        远端开机不带载
        市电异常开机
        定时开机

        总数
    End Enum

    Public Enum JianKong8
        循环模式开机

        均衡运行模式开机
        主用模式开机
        保留3

        定时不开机
        保留5
        保留6
        保留7

        保留8
        同步失败
        开机禁止
        保留11

        ''' <summary>
        ''' The S1 and S2 close inhibits are 12 and 13, and their waiting-for-PF inputs are 14 and
        ''' 15.
        ''' </summary>
        S1合闸禁止
        S2合闸禁止
        等待S1准备合闸PF输入
        等待S2准备合闸PF输入

        总数
    End Enum

    Public Enum JianKong9
        NEL1跳闸控制
        NEL2跳闸控制
        NEL3跳闸控制
        保留3

        保留4
        电梯控制
        保留6
        ''' <summary>
        ''' S3合闸禁止 sits at 7 of this word and its PF wait at 9, whereas the S1 and S2 counterparts
        ''' are in JianKong8.
        ''' </summary>
        S3合闸禁止

        保留8
        等待S3准备合闸PF输入
        保留10
        自投自复

        保留12
        保留13
        保留14
        保留15
        总数

    End Enum

    '设置,可读写,880不能只读
    '遥调0x09C4=2500写,功能码16=0x10
    '遥调0x0DAC=3500写,功能码16=0x10

    ''' <summary>
    ''' 0x03E8=1000读，功能码04=0x04
    ''' </summary>
    Public Addr_Monitor As UInt16 = 1000
    ''' <summary>
    ''' 0x07D0=2000读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_2000 As UInt16 = 2000
    ''' <summary>
    ''' 0x08F0=2200读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_2200 As UInt16 = 2200
    ''' <summary>
    ''' 0x096C=2400读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_2400 As UInt16 = 2400
    ''' <summary>
    ''' 0x09E8=2600读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_2600 As UInt16 = 2600
    ''' <summary>
    ''' 0x0AF0=2800读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_2800 As UInt16 = 2800
    ''' <summary>
    ''' 0x0BB8=3000读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_3000 As UInt16 = 3000
    ''' <summary>
    ''' 0x0C80=3200读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_3200 As UInt16 = 3200
    ''' <summary>
    ''' 0x0D48=3400读，功能码04=0x04
    ''' </summary>
    Public Addr_Config_3400 As UInt16 = 3400

    ''' <summary>
    ''' 系数设置,可读写,
    ''' 0x2328=9000读，功能码04=0x04
    ''' 0x2328=9000写，功能码16=0x10
    ''' </summary>
    Public Addr_Adjust_9000 As UInt16 = 9000


    ''' <summary>
    ''' 只读，0x26ac=9900 读寄存器，功能码02，04
    ''' </summary>
    Public Addr_ModuleInfo As UInt16 = 9900
    ''' <summary>
    ''' 0x3A98=15000 预调0x3A98=15000 写，功能码16=0x10
    ''' </summary>
    Public Addr_Fun_05 As UInt16 = 15000


#Region "遥测，遥调和采样系数"
    ''' <summary>
    ''' 系数和校零,
    ''' </summary>
    Public Enum Adjust
        保留0
        ''' <summary>
        ''' Offsets start at 1 because 保留0 takes 0. Voltage and current coefficients run up to IN at
        ''' 16 and the battery at 17. Power-factor coefficients then fill 19 to 30, and 总数 is 31.
        ''' </summary>
        UAB1系数
        UBC1系数
        UCA1系数

        UAB2系数
        UBC2系数
        UCA2系数
        UA1系数

        UB1系数
        UC1系数
        UA2系数
        UB2系数

        UC2系数
        IA系数
        IB系数
        IC系数

        IN系数
        电池电压系数
        保留18
        ''' <summary>
        ''' Power-factor coefficients come in three-phase groups, 3P4L before 3P3L: source 1 uses 19
        ''' to 24 and source 2 uses 25 to 30, so UB2 3P3L is 29.
        ''' </summary>
        UA1相功率因数系数3P4L

        UB1相功率因数系数3P4L
        UC1相功率因数系数3P4L
        UA1相功率因数系数3P3L
        UB1相功率因数系数3P3L

        UC1相功率因数系数3P3L
        UA2相功率因数系数3P4L
        UB2相功率因数系数3P4L
        UC2相功率因数系数3P4L

        UA2相功率因数系数3P3L
        UB2相功率因数系数3P3L
        UC2相功率因数系数3P3L

        总数
    End Enum


    ''' <summary>
    ''' 模块信息
    ''' </summary>
    Public Enum ModuleInfo
        ''' <summary>
        ''' Version and date fields repeat a five-register pattern: BootLoader 0 to 4, software 5 to
        ''' 9, hardware 10 to 14. The trailing 保留0 to 保留3 have values 19 to 22, so their names do
        ''' not equal their values.
        ''' </summary>
        BootLoader版本
        BootLoader修订版本
        BootLoader发布年
        BootLoader发布月

        BootLoader发布日
        软件版本
        软件修订版本
        软件发布年

        软件发布月
        软件发布日
        硬件版本
        硬件修订版本

        硬件发布年
        硬件发布月
        硬件发布日
        产品名称

        产品型号
        模块ID低
        模块ID高
        保留0

        保留1
        保留2
        保留3
        总数
    End Enum

    ''' <summary>
    ''' 监测量
    ''' </summary>
    Public Enum Monitor
        ''' <summary>
        ''' Offsets run from 0 to 159 and 总数 is 160. Reserved names such as 保留39, 保留76 and 保留137
        ''' carry their own value, which gives checkpoints when counting. Voltage blocks follow the
        ''' order source 1 (0 to 9), source 3 (10 to 19), source 2 (20 to 29).
        ''' </summary>
        UAB1
        UBC1
        UCA1
        UA1

        UB1
        UC1
        UA1相位
        UB1相位

        UC1相位
        频率1
        UAB3
        UBC3

        UCA3
        UA3
        UB3
        UC3

        UA3相位
        UB3相位
        UC3相位
        频率3

        UAB2
        UBC2
        UCA2
        UA2

        UB2
        UC2
        UA2相位
        UB2相位

        UC2相位
        频率2
        S1S2电压差
        S1S2频率差

        S1S2相位差
        S1S3电压差
        S1S3频率差
        S1S3相位差

        S2S3电压差
        S2S3频率差
        S2S3相位差
        保留39

        ''' <summary>
        ''' A相电流 is 40. Added to Addr_Monitor it gives 1000 + 40 = 1040. The current phases follow
        ''' at 44 to 47.
        ''' </summary>
        A相电流
        B相电流
        C相电流
        N线电流_880保留项

        A相电流相位
        B相电流相位
        C相电流相位
        N线电流相位

        ''' <summary>
        ''' Powers from 48 to 71 are named as low word then high word. Combined as high × 65536 +
        ''' low, a high of 1 and a low of 500 give 66036. A相有功功率 uses 48 and 49, and 总视在功率 uses 70
        ''' and 71.
        ''' </summary>
        A相有功功率低位
        A相有功功率高位
        B相有功功率低位
        B相有功功率高位

        C相有功功率低位
        C相有功功率高位
        总有功功率低位
        总有功功率高位

        A相无功功率低位
        A相无功功率高位
        B相无功功率低位
        B相无功功率高位

        C相无功功率低位
        C相无功功率高位
        总无功功率低位
        总无功功率高位

        A相视在功率低位
        A相视在功率高位
        B相视在功率低位
        B相视在功率高位

        C相视在功率低位
        C相视在功率高位
        总视在功率低位
        总视在功率高位

        A相功率因数
        B相功率因数
        C相功率因数
        平均功率因数

        保留76
        保留77
        保留78
        保留79

        电池电压
        保留81
        保留82
        同步失败延时

        开关切换预警延时
        保留85
        保留86
        保留87

        ''' <summary>
        ''' Each state code is followed by its delay: S1 88/89, S2 90/91, generator 92/93, ATS
        ''' 94/95, S3 96/97.
        ''' </summary>
        S1电压状态
        S1电压状态延时
        S2电压状态
        S2电压状态延时

        发电机组状态
        发电机组状态延时
        ATS状态
        ATS状态延时

        S3电压状态
        S3电压状态延时
        切换优先级
        保留99

        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期

        控制器时间时
        控制器时间分
        控制器时间秒
        保留107

        保留108
        保留109
        保留110

        已连续供电时间小时
        已连续供电时间分钟
        已连续供电时间秒钟
        上次连续供电时间小时

        上次连续供电时间分钟
        上次连续供电时间秒钟

        ''' <summary>
        ''' Cumulative hours are split into low and high words, like the power values, while minutes
        ''' and seconds take one register each. S1 uses 117 to 120 and S2 uses 121 to 124.
        ''' </summary>
        S1累计供电时间小时低位
        S1累计供电时间小时高位
        S1累计供电时间分钟
        S1累计供电时间秒钟

        S2累计供电时间小时低位
        S2累计供电时间小时高位
        S2累计供电时间分钟
        S2累计供电时间秒钟

        S1累计有功功率kwh低位
        S1累计有功功率kwh高位
        S1累计无功功率kVarh低位
        S1累计无功功率kVarh高位

        S1累计合闸次数低位
        S1累计合闸次数高位
        S2累计有功功率kwh低位
        S2累计有功功率kwh高位

        S2累计无功功率kVarh低位
        S2累计无功功率kVarh高位
        S2累计合闸次数低位
        S2累计合闸次数高位

        保留137
        保留138

        ''' <summary>
        ''' S3 time starts at 139, after 保留138. Total energy uses 143 to 146, and close counts for
        ''' S3, S12 and both bypass switches run from 147 to 154.
        ''' </summary>
        S3累计供电时间小时低位
        S3累计供电时间小时高位
        S3累计供电时间分钟
        S3累计供电时间秒钟

        累计有功功率kwh低位
        累计有功功率kwh高位
        累计无功功率kVarh低位
        累计无功功率kVarh高位

        S3累计合闸次数低位
        S3累计合闸次数高位
        S12累计合闸次数低位
        S12累计合闸次数高位

        S1旁路开关累计合闸次数低位
        S1旁路开关累计合闸次数高位
        S2旁路开关累计合闸次数低位
        S2旁路开关累计合闸次数高位

        保留155
        保留156
        保留157
        保留158

        保留159
        总数
    End Enum

#End Region


#Region "1 系统配置设置"
    ''' <summary>
    ''' 系统配置设置
    ''' </summary>
    Public Enum Config_2000

        ''' <summary>
        ''' Source delays occupy 0 to 5. Each limit group is laid out as enable, threshold, return
        ''' threshold, for example 电压过高 at 13 to 15. The enum ends with 保留32, so 总数 is 33.
        ''' </summary>
        S1电压正常延时时间
        S1电压异常延时时间
        S2电压正常延时时间
        S2电压异常延时时间

        S3电压正常延时时间
        S3电压异常延时时间
        主用设置
        系统类型设置

        交流供电模式
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压

        额定电压
        电压过高使能
        电压过高阈值
        电压过高返回阈值

        保留16
        电压过低使能
        电压过低阈值
        电压过低返回阈值

        保留20
        额定频率
        过频使能
        过频阈值

        过频返回阈值
        保留25
        欠频使能
        欠频阈值

        欠频返回阈值
        保留29
        保留30
        逆相序监测使能

        保留32
        总数
    End Enum

#End Region

#Region "开关设置"

    ''' <summary>
    ''' 开关设置
    ''' </summary>
    Public Enum Config_2200

        合分闸时间固定使能
        合闸时间
        分闸时间
        开关转换间隔

        自投自复设置
        再扣合闸延时
        再扣分闸延时
        开关类型设置

        强制分断动作
        合闸持续输出使能
        保留10
        同步切换使能

        同步电压差使能
        同步电压差
        同步频率差
        同步相位差

        同步失败报警动作
        同步失败后强制转换
        同步失败延时
        同步合分闸检测时间

        保留20
        保留21
        保留22
        保留23

        开关供电类型
        开关交流供电电压下限
        开关交流供电电压上限

        旁路功能类型
        旁路开关类型
        总数
    End Enum

#End Region


#Region "机组设置"
    ''' <summary>
    ''' 机组设置
    ''' </summary>
    Public Enum Config_2400

        发电机组开机延时时间
        发电机组停止延时时间
        两组发电机组开机方式
        ''' <summary>
        ''' The S1, S2 and S3 cycle run times are 3, 4 and 6, with 发电机组供电延时 between them at 5.
        ''' </summary>
        S1循环运行时间

        S2循环运行时间
        发电机组供电延时
        S3循环运行时间
        保留7

        电池电压使能
        电池欠压警告使能
        电池欠压警告 '电池欠压报警回差，定值=欠压报警设定+欠压报警回差
        电池欠压返回

        电池欠压延时
        电池过压警告使能
        电池过压警告  '电池过压报警回差，定值=过压报警设定-过压报警回差
        电池过压返回

        电池过压延时
        保留17

        保留18
        保留19
        保留20
        总数
    End Enum

#End Region


#Region "定时设置"
    ''' <summary>
    ''' 定时设置
    ''' </summary>
    Public Enum Config_2600

        定时开机使能设置
        定时开机帯载设置
        定时开机循环选择
        定时开机每月_日设置

        定时开机每周_设置
        定时开机时间小时
        定时开机时间分钟
        定时开机运行时间

        定时开机月选择
        保留9
        保留10
        保留11

        保留12
        保留13
        保留14
        定时不开机月选择

        不开机使能设置
        不开机循环选择
        不开机每月_日设置
        不开机每周_设置

        不开机时间小时
        不开机时间分钟
        不开机持续时间
        总数
    End Enum


#End Region

#Region "电流和负载设置"
    ''' <summary>
    ''' PT，CT配置
    ''' </summary>
    Public Enum Config_2800

        电流监测使能
        电流互感器变比
        S1满载电流
        S2满载电流

        S1最大有功功率
        S2最大有功功率
        过流保护使能
        过载电流

        过流保护动作
        过流延时类型选择
        定时延时设置_延时值
        反时限延时设置_延时倍率

        电梯控制使能
        电梯延时
        保留14
        保留15

        保留16
        非重要负载NEL跳闸使能
        ''' <summary>
        ''' Two NEL over-power trip stages, each a value followed by a delay, use 18 to 21. Return
        ''' enable, value and delay follow at 22 to 24, and 总数 is 28.
        ''' </summary>
        NEL过功率跳闸1设置值
        NEL过功率跳闸1延时
        NEL过功率跳闸2设置值
        NEL过功率跳闸2延时

        NEL过功率返回使能
        NEL过功率返回设置值
        NEL过功率返回延时
        非重要负载NEL个数
        市电带载时NEL使能
        保留27

        总数
    End Enum


#End Region

#Region "输入口设置"
    '输入口设置
    Public Enum Config_3000
        可编程输入口1设置
        输入口1有效类型
        可编程输入口2设置
        输入口2有效类型

        可编程输入口3设置
        输入口3有效类型
        可编程输入口4设置
        输入口4有效类型

        可编程输入口5设置
        输入口5有效类型
        可编程输入口6设置
        输入口6有效类型

        可编程输入口7设置
        输入口7有效类型
        可编程输入口8设置
        输入口8有效类型

        可编程输入口9设置
        输入口9有效类型
        可编程输入口10设置
        输入口10有效类型

        可编程输入口11设置
        输入口11有效类型
        可编程输入口12设置
        输入口12有效类型
        总数

    End Enum
#End Region


#Region "输出口设置 "

    '输出口设置
    Public Enum Config_3200
        输出口1有效类型
        输出口1设置
        输出口2有效类型
        输出口2设置

        输出口3有效类型
        输出口3设置
        输出口4有效类型
        输出口4设置

        输出口5有效类型
        输出口5设置
        输出口6有效类型
        输出口6设置

        输出口7有效类型
        输出口7设置
        输出口8有效类型
        输出口8设置

        输出口9有效类型
        输出口9设置
        输出口10有效类型
        输出口10设置

        输出口11有效类型
        输出口11设置
        输出口12有效类型
        输出口12设置

        自定义组合1或输出1有效类型
        自定义组合1或输出1内容
        自定义组合1或输出2有效类型
        自定义组合1或输出2内容

        自定义组合1与输出有效类型
        自定义组合1与输出内容
        自定义组合2或输出1有效类型
        自定义组合2或输出1内容

        自定义组合2或输出2有效类型
        自定义组合2或输出2内容
        自定义组合2与输出有效类型
        自定义组合2与输出内容

        自定义组合3或输出1有效类型
        自定义组合3或输出1内容
        自定义组合3或输出2有效类型
        自定义组合3或输出2内容

        自定义组合3与输出有效类型
        自定义组合3与输出内容
        自定义组合4或输出1有效类型
        自定义组合4或输出1内容

        自定义组合4或输出2有效类型
        自定义组合4或输出2内容
        自定义组合4与输出有效类型
        自定义组合4与输出内容

        自定义组合5或输出1有效类型
        自定义组合5或输出1内容
        自定义组合5或输出2有效类型
        自定义组合5或输出2内容

        自定义组合5与输出有效类型
        自定义组合5与输出内容
        自定义组合6或输出1有效类型
        自定义组合6或输出1内容

        自定义组合6或输出2有效类型
        自定义组合6或输出2内容
        自定义组合6与输出有效类型
        自定义组合6与输出内容

        总数
    End Enum

#End Region

#Region "系统设置 "
    '系统设置
    Public Enum Config_3400
        模块上电模式
        模块地址
        语言选择
        口令设置

        保留4
        通信口1波特率_保留
        通信口1停止位_保留
        通信口1奇偶校验_保留

        通信口2波特率_保留
        通信口2停止位_保留
        通信口2奇偶校验_保留
        按键按下提示使能设置

        通信口1遥调遥控使能_保留
        通信口2遥调遥控使能_保留
        保留14
        关于描述1_0

        关于描述1_1
        关于描述1_2
        关于描述1_3
        关于描述1_4

        关于描述1_5
        关于描述1_6
        关于描述1_7
        关于描述1_8

        关于描述1_9
        关于描述2_0
        关于描述2_1
        关于描述2_2

        关于描述2_3
        关于描述2_4
        关于描述2_5
        关于描述2_6

        关于描述2_7
        关于描述2_8
        关于描述2_9
        总数
    End Enum

#End Region


#Region "遥控"

    '遥控
    Public Enum Fun_05
        遥控MS1路合闸
        遥控1路分闸
        遥控MS2路合闸
        遥控2路分闸

        自动_手动
        ''' <summary>
        ''' Fun_05 has no 总数 member; its last entry, 保留36, is 36. S1 and S2 main-source commands are
        ''' 5 and 6, 报警复位 is 7, and output commands 1 to 12 take 12 to 23.
        ''' </summary>
        S1主用状态设置
        S2主用状态设置
        报警复位

        遥控发电机组1开机
        遥控发电机组1停机
        遥控发电机组2开机
        遥控发电机组2停机

        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出

        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出

        遥控输出口9输出
        遥控输出口10输出
        遥控输出口11输出
        遥控输出口12输出

        遥控发电机组3开机
        遥控发电机组3停机
        保留26
        保留27

        保留28
        保留29
        遥控BPS1路合闸
        遥控旁路开关1路分闸

        遥控BPS2路合闸
        遥控旁路开关2路分闸
        遥控主旁路开关选择
        保留35
        保留36

    End Enum

#End Region

End Module
