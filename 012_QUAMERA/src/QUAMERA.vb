''' <summary>
''' HPBMU100-48 控制器：HBMU300 系列的类，目录树只有“数据校准”（frm_Adjust，建于 010_HBMU300）。
''' </summary>
Public Class QUAMERA
    Inherits HBMU300.HBMU300

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New(_Name, ifSetContrName)
        ' HasBMUDetail is turned off after the base constructor runs.
        HasBMUDetail = False
    End Sub
End Class
