''' <summary>
''' HBMU300 系列的提示文字：简体中文、繁体中文、英文，按 info_Text 的值取下标（Common_HBMU300.Info）。
''' </summary>
Public Module ParaSet_HBMU300
    ''' <summary>
    ''' Each member's value is its index into the three arrays below, e.g. 密码错误 = 7 selects
    ''' "Password error".
    ''' </summary>
    Public Enum info_Text
        提示
        通讯失败
        误差太大_不能写入
        读取数据失败
        读取配置完成
        写入数据失败
        模块配置写入完成
        密码错误
        开机画面写入完成
    End Enum

    ''' <summary>
    ''' All three arrays must keep nine entries in enum order; a new message goes into the enum and
    ''' each array at the same position.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "通讯失败", "误差太大，不能写入", "读取数据失败", "读取配置完成", "写入数据失败", "模块配置写入完成", "密码错误", "开机画面写入完成"}
    Public info_Text_TW() As String = {"提示", "通訊失敗", "誤差太大，不能寫入", "讀取數據失敗", "讀取配置完成", "寫入數據失敗", "模塊配置寫入完成", "密碼錯誤", "開機畫面寫入完成"}
    Public info_Text_E() As String = {"Info", "Communication failed", "Error too large, cannot write", "Read data failed", "Read configuration finished", "Write data failed", "Module configuration written", "Password error", "Start-up picture written"}
End Module
