''' <summary>
''' 本部分的文件在文件级导入 NorleNix.Common；此模块在 HBMU300_32 命名空间里把 Info 与 info_Text 指向
''' HBMU300 系列的提示文字（010 的 ParaSet_HBMU300 / Common_HBMU300.Info），不另存文字。
''' </summary>
Friend Module ParaSet_HBMU300_32
    Friend Class info_Text
        Friend Const 提示 As ParaSet_HBMU300.info_Text = ParaSet_HBMU300.info_Text.提示
        Friend Const 误差太大_不能写入 As ParaSet_HBMU300.info_Text = ParaSet_HBMU300.info_Text.误差太大_不能写入
    End Class

    Friend Function Info(ByVal inftxt As ParaSet_HBMU300.info_Text) As String
        Return Common_HBMU300.Info(inftxt)
    End Function
End Module
