Imports NorleNix
Imports NorleNix.SharedFun

''' <summary>
''' 数据校准: the 21 calibration words at Addr_CompanyJZ (names CompanyJZ) on the shared calibration
''' screen, read into JZCSData and written from JZDataBuf by the step machine.
''' </summary>
Public Class frm_Adjust
    Inherits AdjustPage

    Public Sub New()
        MyBase.New(Enumerable.Range(0, CompanyJZ.总数).Select(Function(i) [Enum].GetName(GetType(CompanyJZ), i)).ToArray(), JZCSData, JZDataBuf, Addr_CompanyJZ, GetLanString(7, DateTime_C, DateTime_TW, DateTime_E))
    End Sub
End Class
