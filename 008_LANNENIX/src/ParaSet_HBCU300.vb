''' <summary>
''' Display texts of HBCU300/LANNENIX: each _C (Simplified Chinese), _TW (Traditional Chinese) and
''' _E (English) array is indexed the same way.
''' </summary>
Module ParaSet_HBCU300
    Public Enum info_Text
        提示 = 0
        写入数据失败 = 1
        密码错误 = 2
        模块配置写入完成 = 3
        清除历史记录失败 = 4
        清除历史记录成功 = 5
        读历史记录失败 = 6
        读历史记录成功 = 7
        读取数据失败 = 8
        读取配置完成 = 9
    End Enum

    Public info_Text_C() As String = {"提示", "写入数据失败", "密码错误", "模块配置写入完成", "清除历史记录失败", "清除历史记录成功", "读历史记录失败", "读历史记录成功", "读取数据失败", "读取配置完成"}
    Public info_Text_TW() As String = {"提示", "寫入數據失敗", "密碼錯誤", "模塊配置寫入完成", "清除歷史記錄失敗", "清除歷史記錄成功", "讀歷史記錄失敗", "讀歷史記錄成功", "讀取數據失敗", "讀取配置完成"}
    Public info_Text_E() As String = {"Info", "Write data failed", "Password error", "Module config written", "Clear history failed", "History cleared", "Read history failed", "History read", "Read data failed", "Config read"}

    ' The stored protection value is the list index (Frm_BCU_Protect.ReadValue.vb sets SelectedIndex from it).
    Public AlarmType_C() As String = {"禁止", "严重报警", "中度报警", "轻度报警"}
    Public AlarmType_E() As String = {"Disable", "Serious Alarm", "Moderate Alarm", "Mild Alarm"}
    Public AlarmAction_C() As String = {"仅报警", "限流", "断开继电器"}
    Public AlarmAction_E() As String = {"Alarm Only", "Limit Current", "Open Relay"}
End Module
