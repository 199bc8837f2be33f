<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>
''' <summary>
''' Helpers the HBCU100 step machine calls: Info picks a ParaSet_HBCU100 text in the current language.
''' </summary>
Module Common_HBCU100
    Public Function Info(ByVal inftxt As ParaSet_HBCU100.info_Text) As String
        Return GetLanString(inftxt, info_Text_C, info_Text_TW, info_Text_E)
    End Function
End Module
