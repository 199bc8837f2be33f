''' <summary>
''' Texts of the HBCU100 step machine: the _C (simplified Chinese), _TW (traditional Chinese) and _E
''' (English) arrays are indexed alike; Common_HBCU100.Info picks one by Common.Language.
''' </summary>
Module ParaSet_HBCU100
    Public Enum info_Text
        提示 = 0
        写入数据失败
        密码错误
        模块配置写入完成
        读取数据失败
        读取配置完成
        读历史记录失败
        读历史记录成功
        清除历史记录失败
        清除历史记录成功
    End Enum

    Public info_Text_C() As String = {"提示", "写入数据失败", "密码错误", "模块配置写入完成", "读取数据失败", "读取配置完成", "读历史记录失败", "读历史记录成功", "清除历史记录失败", "清除历史记录成功"}
    Public info_Text_TW() As String = {"提示", "寫入數據失敗", "密碼錯誤", "模塊配置寫入完成", "讀取數據失敗", "讀取配置完成", "讀歷史記錄失敗", "讀歷史記錄成功", "清除歷史記錄失敗", "清除歷史記錄成功"}
    Public info_Text_E() As String = {"Info", "Write data failed", "Password error", "Module config written", "Read data failed", "Config read", "Read history failed", "History read", "Clear history failed", "History cleared"}
End Module
