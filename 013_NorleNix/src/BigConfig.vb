''' <summary>
''' 一个配置块：从 StartAddress 起连续 Count 个寄存器。IndataValue 为上位机中的值（界面编辑、文件读写），
''' ModValue 为最近一次从控制器读到的值。通过 Common.ReadWriteData 读写，地址为 Common.ModAddr。
''' </summary>
Public Class BigConfig

    Public Class ConfigItem
        Public Address As UInt16
        Public IndataValue As UInt16
        Public ModValue As UInt16
    End Class

    Public Name As String
    Public StartAddress As UInt16
    Public Count As UInt16
    Public ConfigList() As ConfigItem

    Public Sub New(ByVal InitValue() As UInt16, ByVal StartAddress As UInt16, ByVal Count As UInt16, ByVal Name As String)
        Me.Name = Name
        Me.StartAddress = StartAddress
        Me.Count = Count
        ReDim ConfigList(Count - 1)
        For i As Integer = 0 To Count - 1
            ConfigList(i) = New ConfigItem With {.Address = StartAddress + i, .IndataValue = InitValue(i), .ModValue = InitValue(i)}
        Next
    End Sub

    '读配置：控制器的值同时进入 IndataValue 和 ModValue
    Public Function ReadConfig() As Boolean
        If Not ReadModValue() Then Return False
        For Each item In ConfigList
            item.IndataValue = item.ModValue
        Next
        Return True
    End Function

    '只读控制器的值到 ModValue
    Public Function ReadModValue() As Boolean
        If Not Common.ReadWriteData(Common.ModAddr, 3, StartAddress, Count) Then Return False
        For i As Integer = 0 To Count - 1
            ConfigList(i).ModValue = Common.InData(i)
        Next
        Return True
    End Function

    '写配置：与控制器不同的寄存器逐个以功能码6写入，进度条从 BarStart 走到 BarStart + BarStep
    Public Function WriteConfig(ByVal BarStart As Integer, ByVal BarStep As Integer) As Boolean
        For i As Integer = 0 To Count - 1
            With ConfigList(i)
                If .IndataValue <> .ModValue Then
                    Common.ProgressBarShow(BarStart + BarStep * i \ Count)
                    If Not Common.ReadWriteData(Common.ModAddr, 6, .Address, .IndataValue) Then Return False
                    .ModValue = .IndataValue
                End If
            End With
        Next
        Return True
    End Function

End Class
