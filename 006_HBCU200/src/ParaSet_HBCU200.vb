''' <summary>
''' Texts of the HBCU200 screens: the _C (simplified Chinese), _TW (traditional Chinese) and _E (English)
''' arrays are indexed alike; Common_HBCU200.Info picks one by Common.Language.
''' </summary>
Public Module ParaSet_HBCU200
    ''' <summary>
    ''' Member values 0 to 14 are the positions in info_Text_C, info_Text_TW and info_Text_E, so a
    ''' new message needs a member here and a string at the same position in all three arrays.
    ''' </summary>
    Public Enum info_Text
        提示 = 0
        错误
        写入数据失败
        密码错误
        模块配置写入完成
        读取数据失败
        读取配置完成
        读历史记录失败
        读历史记录成功
        清除历史记录失败
        清除历史记录成功
        文件保存成功
        是否保存
        没有要保存的内容
        确定删除吗
    End Enum

    ''' <summary>
    ''' Fifteen texts in enum order; for example info_Text.读取配置完成 has value 6 and selects "读取配置完成"
    ''' from this array.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "错误", "写入数据失败", "密码错误", "模块配置写入完成", "读取数据失败", "读取配置完成",
        "读历史记录失败", "读历史记录成功", "清除历史记录失败", "清除历史记录成功", "文件保存成功", "是否保存？", "没有要保存的内容", "确定删除吗？"}
    ''' <summary>
    ''' Traditional-character texts at the same fifteen positions as info_Text_C.
    ''' </summary>
    Public info_Text_TW() As String = {"提示", "錯誤", "寫入數據失敗", "密碼錯誤", "模塊配置寫入完成", "讀取數據失敗", "讀取配置完成",
        "讀歷史記錄失敗", "讀歷史記錄成功", "清除歷史記錄失敗", "清除歷史記錄成功", "文件保存成功", "是否保存？", "沒有要保存的內容", "確定刪除嗎？"}
    ''' <summary>
    ''' English texts at the same positions; position 0, "Info", pairs with 提示.
    ''' </summary>
    Public info_Text_E() As String = {"Info", "Error", "Write data failed", "Password error", "Module config written", "Read data failed", "Config read",
        "Read history failed", "History read", "Clear history failed", "History cleared", "File saved", "Save?", "Nothing to save", "Delete?"}

    ' Frm_BCU_Protect: the stored alarm type/action is the list index.
    Public AlarmType_C() As String = {"禁用", "一级故障报警", "二级故障报警", "三级故障报警"}
    ''' <summary>
    ''' Same four positions as AlarmType_C, so a stored type shows the same meaning in each
    ''' language.
    ''' </summary>
    Public AlarmType_TW() As String = {"禁用", "一級故障報警", "二級故障報警", "三級故障報警"}
    ''' <summary>
    ''' Index 0 disables the alarm; indexes 1 to 3 are the three fault levels.
    ''' </summary>
    Public AlarmType_E() As String = {"Disable", "Level 1 Fault Alarm", "Level 2 Fault Alarm", "Level 3 Fault Alarm"}
    ' Actions 3 and 4, used by the defaults (Initvalue_HBCU200), are named nowhere: they are listed by number.
    Public AlarmAction_C() As String = {"仅报警", "限流", "断开继电器", "动作3", "动作4"}
    ''' <summary>
    ''' Five actions at indexes 0 to 4, in the same order as AlarmAction_C.
    ''' </summary>
    Public AlarmAction_TW() As String = {"僅報警", "限流", "斷開繼電器", "動作3", "動作4"}
    Public AlarmAction_E() As String = {"Alarm Only", "Limit Current", "Open Relay", "Action 3", "Action 4"}

    ' Frm_Event columns and buttons.
    Public EventCol_C() As String = {"序号", "事件类型", "事件", "时间", "总电压(V)", "SOC(%)", "电流(A)", "SOH(%)", "在线电芯数", "在线温感数", "平均电压(V)", "平均温度", "循环次数", "正极绝缘(kΩ)", "负极绝缘(kΩ)", "最高电压(V)", "最低电压(V)", "最高温度", "最低温度", "最高电压编号", "最低电压编号", "最高温度编号", "最低温度编号", "环境温度", "连接器最高温度", "连接器最高温度编号", "读历史记录", "清除历史记录"}
    ''' <summary>
    ''' 28 entries: indexes 0 to 25 are column headers, and 26 and 27 are the read and clear history
    ''' button captions.
    ''' </summary>
    Public EventCol_TW() As String = {"序號", "事件類型", "事件", "時間", "總電壓(V)", "SOC(%)", "電流(A)", "SOH(%)", "在線電芯數", "在線溫感數", "平均電壓(V)", "平均溫度", "循環次數", "正極絕緣(kΩ)", "負極絕緣(kΩ)", "最高電壓(V)", "最低電壓(V)", "最高溫度", "最低溫度", "最高電壓編號", "最低電壓編號", "最高溫度編號", "最低溫度編號", "環境溫度", "連接器最高溫度", "連接器最高溫度編號", "讀歷史記錄", "清除歷史記錄"}
    Public EventCol_E() As String = {"No.", "Type", "Event", "Time", "Voltage(V)", "SOC(%)", "Current(A)", "SOH(%)", "Online Cells", "Online Temp. Sensors", "Avg. Volt.(V)", "Avg. Temp.", "Cycles", "P Insulation(kΩ)", "N Insulation(kΩ)", "Max Volt.(V)", "Min Volt.(V)", "Max Temp.", "Min Temp.", "Max Volt. No.", "Min Volt. No.", "Max Temp. No.", "Min Temp. No.", "Ambient Temp.", "Connector Max Temp.", "Connector Max Temp. No.", "Read History", "Clear History"}

    ' FrmBcuData: 充放电状态 0/1/2.
    Public ChargeState_C() As String = {"静置", "充电中", "放电中"}
    ''' <summary>
    ''' Index 0 is idle, 1 charging and 2 discharging, as in ChargeState_C.
    ''' </summary>
    Public ChargeState_TW() As String = {"靜置", "充電中", "放電中"}
    Public ChargeState_E() As String = {"Idle", "Charging", "Discharging"}

    ' Frm_DateTime and frm_Adjust.
    Public DateTime_C() As String = {"模块时间", "累计充电容量(Ah)", "累计放电容量(Ah)", "累计充电电能(kWh)", "累计放电电能(kWh)", "循环次数", "同步PC时间", "写入校准值"}
    ''' <summary>
    ''' Eight entries: six value captions, then the PC time button at 6 and the calibration button
    ''' at 7, the index frm_Adjust passes to GetLanString.
    ''' </summary>
    Public DateTime_TW() As String = {"模塊時間", "累計充電容量(Ah)", "累計放電容量(Ah)", "累計充電電能(kWh)", "累計放電電能(kWh)", "循環次數", "同步PC時間", "寫入校準值"}
    Public DateTime_E() As String = {"Module Time", "Total Charge (Ah)", "Total Discharge (Ah)", "Total Charge (kWh)", "Total Discharge (kWh)", "Cycles", "Set PC Time", "Write Calibration"}
End Module
