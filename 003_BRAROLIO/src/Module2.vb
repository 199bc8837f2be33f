' The tests (tests/BRAROLIO) drive CAN_BOOT and FrmMain through these Friend members.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' Shared state of the boot loader: the CAN device chosen, the modules found by the scan (one entry per grid
''' row), the wait flag of CAN_BOOT's timer, the block CRC and the texts in Chinese and English.
''' </summary>
Module Module2

    Public Enum moduleStatus
        AP = 1
        BL = 2
    End Enum

    ''' <summary>moduleType 1 APP / 2 BOOT; moduleVer = major*10+minor; updataState 0 scanned, 1 success, 2 needs restart, 3 failed.</summary>
    Public Structure moduleInfoStruct
        Public moduleID As UInt16
        Public moduleType As UInt16
        Public moduleVer As UInt16
        Public updataState As UInt16
    End Structure

    ''' <summary>The BCU and BMUs 1-15: at most 16 modules answer a scan.</summary>
    Public moduleInfo(15) As moduleInfoStruct
    Public moduleOnline As Integer
    Public m_startCan As Integer
    Public m_connect As Integer
    Public m_devtype As UInt32
    Public m_devind As UInt32
    Public m_cannum As UInt32
    Public m_arrdevtype(16) As UInt32
    Public Tmr_Rxd_Flag As Boolean
    Public CRC As UInt16
    ''' <summary>0 Chinese, otherwise English.</summary>
    Public Language As Integer

    ''' <summary>CRC-16/CCITT over the first len bytes: polynomial &H1021, start value 0, no reflection.</summary>
    Public Function crc16_ccitt(ByVal buf() As Byte, ByVal len As Integer) As UInt16
        Dim crc As Integer = 0
        For i As Integer = 0 To len - 1
            crc = crc Xor (CInt(buf(i)) << 8)
            For b As Integer = 1 To 8
                If (crc And &H8000) <> 0 Then crc = (crc << 1) Xor &H1021 Else crc = crc << 1
                crc = crc And &HFFFF
            Next
        Next
        Return CUShort(crc)
    End Function

    Public Enum InfoStrIndex
        CAN发送失败
        H_升级进度
        关闭CAN
        初始化CAN错误
        升级失败
        升级完成_需重启模块
        升级成功
        升级的模块中包含BCU_请选择BMU
        升级的模块中包含BMU_请选择BCU
        启动CAN
        启动CAN成功
        启动CAN错误
        打开CAN错误
        打开文件出错
        提示
        搜索模块中
        搜索结束
        断开设备
        模块
        模块未应答或数据错误
        模块未成功进入BOOT
        请先启动CAN
        请先打开固件文件
        请先搜索在线模块
        请先选择需要升级的模块
    End Enum

    Private ReadOnly InfoChinese() As String = {"CAN发送失败", "H升级进度", "关闭CAN", "初始化CAN错误", "升级失败", "升级完成,需重启模块", "升级成功",
        "升级的模块中包含BCU,请选择BMU", "升级的模块中包含BMU,请选择BCU", "启动CAN", "启动CAN成功", "启动CAN错误", "打开CAN错误", "打开文件出错", "提示",
        "搜索模块中", "搜索结束", "断开设备", "模块", "模块未应答或数据错误", "模块未成功进入BOOT", "请先启动CAN", "请先打开固件文件", "请先搜索在线模块",
        "请先选择需要升级的模块"}
    Private ReadOnly InfoEnglish() As String = {"CAN send failed", "H upgrade progress", "Close CAN", "CAN init error", "Upgrade failed",
        "Upgraded, restart the module", "Upgrade succeeded", "The selection holds the BCU, select BMUs", "The selection holds a BMU, select the BCU",
        "Start CAN", "CAN started", "CAN start error", "CAN open error", "File open error", "Notice", "Scanning modules", "Scan finished",
        "Disconnect", "Module ", "Module did not answer or data error", "Module did not enter BOOT", "Start CAN first", "Open a firmware file first",
        "Scan for online modules first", "Select the modules to upgrade first"}

    Public Function Info(ByVal index As InfoStrIndex) As String
        If Language = 0 Then Return InfoChinese(index)
        Return InfoEnglish(index)
    End Function

End Module
