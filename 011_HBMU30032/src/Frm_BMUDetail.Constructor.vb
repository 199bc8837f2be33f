Partial Public Class Frm_BMUDetail
    ''' <summary>HBMU300-32：32 节电芯在 RealTimeData(0-31)，16 个温度字在 RealTimeData(32-47)。</summary>
    Public Sub New()
        tempOffset = 32
    End Sub
End Class
