''' <summary>
''' Message texts of the HBAU200 part: entry n of info_Text_C, info_Text_TW and info_Text_E is
''' the text of info_Text member n.
''' </summary>
Module ParaSet_HBAU200
    Public Enum info_Text
        提示 = 0
        写入数据失败 = 1
        密码错误 = 2
        模块配置写入完成 = 3
        清除历史记录失败 = 4
        清除历史记录成功 = 5
        误差太大_不能写入 = 6
        读历史记录失败 = 7
        读历史记录成功 = 8
        读取数据失败 = 9
        读取配置完成 = 10
    End Enum

    Public info_Text_C() As String = {"提示", "写入数据失败", "密码错误", "模块配置写入完成", "清除历史记录失败", "清除历史记录成功",
        "误差太大，不能写入", "读历史记录失败", "读历史记录成功", "读取数据失败", "读取配置完成"}
    Public info_Text_TW() As String = {"提示", "寫入數據失敗", "密碼錯誤", "模塊配置寫入完成", "清除歷史記錄失敗", "清除歷史記錄成功",
        "誤差太大，不能寫入", "讀歷史記錄失敗", "讀歷史記錄成功", "讀取數據失敗", "讀取配置完成"}
    Public info_Text_E() As String = {"Info", "Write data failed", "Password error", "Module configuration written", "Clear history failed", "History cleared",
        "Error too large, cannot write", "Read history failed", "History read", "Read data failed", "Configuration read"}
End Module
