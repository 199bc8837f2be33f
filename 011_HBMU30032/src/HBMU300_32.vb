''' <summary>
''' HBMU300-32 控制器：HBMU300 系列的类，打开本部分自己的 Frm_BMUDetail（32 节）与 frm_Adjust（32 路 + NTC-33/34）。
''' </summary>
Public Class HBMU300_32
    Inherits HBMU300.HBMU300

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New(_Name, ifSetContrName)
    End Sub

    ''' <summary>
    ''' Two node names map to each form, and any other name returns Nothing.
    ''' </summary>
    Protected Overrides Function NewForm(ByVal NodeName As String) As Form
        Select Case NodeName
            Case "模块监控", "BMU数据"
                Return New Frm_BMUDetail
            Case "模块校准", "数据校准"
                Return New frm_Adjust
        End Select
        Return Nothing
    End Function
End Class
