Imports NorleNix
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Tests")>

''' <summary>
''' Helpers the HBCU200 screens call by the name Common_HBCU200.
''' </summary>
Public Module Common_HBCU200
    ''' <summary>The text of one ParaSet_HBCU200.info_Text member in the current language.</summary>
    Public Function Info(ByVal inftxt As ParaSet_HBCU200.info_Text) As String
        Return SharedFun.GetLanString(inftxt, info_Text_C, info_Text_TW, info_Text_E)
    End Function

    Public Function Cint16(ByVal Data As UInt16) As Int16
        Return SharedFun.Cint16(Data)
    End Function

    ''' <summary>Sizes the display curve's five marker points (Define_HBCU200.Curve).</summary>
    Friend Sub Initial_CurvePoint()
        ReDim DisCurve.Points(4)
    End Sub
End Module
