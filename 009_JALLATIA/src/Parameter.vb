''' <summary>
''' 主程序的提示文字：info_Text 的值是 info_Text_C / info_Text_TW / info_Text_E 中的下标，由 Common.Info 按 Language 选用。
''' </summary>
Module Parameter
    ''' <summary>
    ''' Each member's value is a position in the three arrays below, so a new member needs a string
    ''' at that position in all three.
    ''' </summary>
    Public Enum info_Text
        提示 = 0
        警告
        新建
        应用程序已打开
        打开文件时出错
        文件类型错误
        上位机版本过低_请升级
        通讯正常
        通讯失败
        公共故障报警
        公共警告报警
    End Enum

    ''' <summary>
    ''' The three arrays hold eleven entries each, one per enum member, in the same order.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "警告", "新建将关闭当前配置，是否继续？", "应用程序已打开", "打开文件时出错", "文件类型错误", "上位机版本过低，请升级至", "通讯正常", "通讯失败", "公共故障报警", "公共警告报警"}
    Public info_Text_TW() As String = {"提示", "警告", "新建將關閉當前配置，是否繼續？", "應用程式已打開", "打開檔案時出錯", "檔案類型錯誤", "上位機版本過低，請升級至", "通訊正常", "通訊失敗", "公共故障報警", "公共警告報警"}
    Public info_Text_E() As String = {"Info", "Warning", "A new configuration closes the current one. Continue?", "The application is already running", "Error opening the file", "Wrong file type", "The software version is too low, please upgrade to ", "Communication OK", "Communication failed", "Common fault alarm", "Common warning alarm"}
End Module
