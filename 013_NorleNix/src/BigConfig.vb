''' <summary>
''' 一个配置块：从 StartAddress 起连续 Count 个寄存器。IndataValue 为上位机中的值（界面编辑、文件读写），
''' ModValue 为最近一次从控制器读到的值。通过 Common.ReadWriteData 读写，地址为 Common.ModAddr。
''' </summary>
Public Class BigConfig

    ''' <summary>
    ''' Address is the register number. IndataValue is the value the user edits or loads from a
    ''' file. ModValue is the last value read from or written to the controller. WriteConfig sends
    ''' an item only when the two differ.
    ''' </summary>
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
            ' Addresses run on from StartAddress, so StartAddress 100 with Count 3 gives 100, 101
            ' and 102. Both values start equal, so nothing is written until an item is changed.
            ConfigList(i) = New ConfigItem With {.Address = StartAddress + i, .IndataValue = InitValue(i), .ModValue = InitValue(i)}
        Next
    End Sub

    '读配置：控制器的值同时进入 IndataValue 和 ModValue
    Public Function ReadConfig() As Boolean
        ' When the read fails, IndataValue is left as it was, so edits that were not written
        ' survive.
        If Not ReadModValue() Then Return False
        For Each item In ConfigList
            item.IndataValue = item.ModValue
        Next
        Return True
    End Function

    '只读控制器的值到 ModValue
    Public Function ReadModValue() As Boolean
        ' Function code 3 reads Count registers starting at StartAddress. The results are then
        ' taken from Common.InData by position.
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
                    ' BarStep * i is computed before the integer division. With BarStart 20,
                    ' BarStep 50, Count 10 and i 4, this gives 20 + 200 \ 10 = 40.
                    Common.ProgressBarShow(BarStart + BarStep * i \ Count)
                    ' On a failed write the function returns at once. Items written earlier
                    ' already have ModValue updated, so a later call sends only the remaining
                    ' differences.
                    If Not Common.ReadWriteData(Common.ModAddr, 6, .Address, .IndataValue) Then Return False
                    .ModValue = .IndataValue
                End If
            End With
        Next
        Return True
    End Function

    ''' <summary>
    ''' 把各配置块写入 .hgm 配置文件(XML)：Info 中为软件版本、控制器名称和写密码标志，Config 中每块一节，
    ''' 每项一个 N0001 起的元素，其 Value 为 IndataValue。
    ''' </summary>
    Public Shared Sub SaveFile(ByVal FileName As String, ByVal IFWriteContrPassword As Boolean, ByVal Blocks() As BigConfig)
        Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(FileName, New Xml.XmlWriterSettings With {.Indent = True})
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", Common.ContrConfigName)
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            For Each block In Blocks
                writer.WriteStartElement(block.Name)
                For i As Integer = 0 To block.Count - 1
                    ' Element names are one-based and padded to four digits, so item 0 becomes
                    ' N0001.
                    writer.WriteStartElement("N" + Format(i + 1, "0000"))
                    writer.WriteAttributeString("Value", CStr(block.ConfigList(i).IndataValue))
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteEndElement()
        End Using
    End Sub

    ''' <summary>
    ''' 读 .hgm 配置文件到各块的 IndataValue(按位置对应)。文件由更新的上位机写成时提示并返回 False；出错返回 False。
    ''' </summary>
    Public Shared Function LoadFile(ByVal FileName As String, ByRef IFWriteContrPassword As Boolean, ByVal Blocks() As BigConfig) As Boolean
        Dim xmlDoc As New Xml.XmlDocument With {.XmlResolver = Nothing}
        Try
            xmlDoc.Load(FileName)
            ' A missing node raises an exception, which the Catch turns into False.
            IFWriteContrPassword = (Val(xmlDoc.SelectSingleNode("//IFWriteContrPassword").InnerText) = 1)
            '只比较前三段版本号：文件比软件新则拒绝
            Dim SplitSver1() As String = Application.ProductVersion.Split(".")
            Dim SplitSver2() As String = xmlDoc.SelectSingleNode("//Version").InnerText.Split(".")
            ' Each of the first three version parts must fit in a Byte, and the parts are packed
            ' in base 256. For example, 1.2.3 gives (1*256+2)*256+3 = 66051. A part above 255
            ' throws, and the load returns False.
            Dim Ver1 As UInt32 = (CByte(SplitSver1(0)) * 256UI + CByte(SplitSver1(1))) * 256UI + CByte(SplitSver1(2))
            Dim Ver2 As UInt32 = (CByte(SplitSver2(0)) * 256UI + CByte(SplitSver2(1))) * 256UI + CByte(SplitSver2(2))
            ' Only a file from a newer version is refused. Equal or older versions load.
            If Ver1 < Ver2 Then
                MsgBox(Common.Info(Common.info_Text.配置版本过高_升级上位机至) + "V" + String.Join(".", SplitSver2), MsgBoxStyle.Information)
                Return False
            End If
            For Each block In Blocks
                Dim nodes As Xml.XmlNode = xmlDoc.SelectSingleNode("//" + block.Name)
                If nodes Is Nothing Then Continue For
                ' Child elements are matched to items by position, not by name. A child beyond
                ' Count throws, and the load returns False. Values already applied to earlier
                ' items stay in place.
                For j As Integer = 0 To nodes.ChildNodes.Count - 1
                    block.ConfigList(j).IndataValue = Val(nodes.ChildNodes(j).Attributes("Value").Value)
                Next
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
