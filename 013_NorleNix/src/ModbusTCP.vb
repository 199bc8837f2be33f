' Talks to a Modbus TCP device over one socket. Connect opens the socket asynchronously and
' reports the outcome through OnRetrunInfo, and the write methods build a request frame with
' CreateReadHeader and send it. The last frame sent stays in write_data, and its function code at
' byte 7 sets ReadByteLen, StartByte and DataByteLen, which give the reply length and the slice of
' it that holds data. ReadSyncData must follow a write on the same instance, while WriteAsyncData
' sets those fields before its receive starts so OnReceive can fill ReadData and set ReadSuccess
' for a poller. Failures raise OnRetrunInfo with an InfoNum code rather than throwing.
Imports System.Net.Sockets
Public Class ModbusTCP

    ''' <summary>
    ''' Arguments are a context id (a transaction id, a function code or a fixed marker such as
    ''' &amp;HFF), the function code, and an InfoNum value passed as a byte.
    ''' </summary>
    Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)

    'LOG日志记录
    Public Event OnRetrunInfo As RetrunInfo

    ''' <summary>
    ''' Codes passed as the event's third argument follow this order: 0 connected, 1 bad IP text, 3
    ''' not connected, 4 send failed, 5 read failed; no code in this class raises 2.
    ''' </summary>
    Public Enum InfoNum
        Ok_Connect
        Err_IP
        Err_ConTimeout
        Err_ConErr
        Err_SendFail
        Err_ReadFail
    End Enum

    Private tcpAsyCl As Socket                     '异步连接Client
    Dim tcpSyncBuffer As Byte()
    Private _connected As Boolean = False
    Private _ip As String
    Private _port As UInt16 = 502                           '端口号
    ''' <summary>
    ''' Shared, so setting Timeout on any instance changes it for all of them, and it only reaches a
    ''' socket at that socket's next Connect.
    ''' </summary>
    Private Shared _timeout As UInt16 = 1000                'SendTimeout ReadTimeOut 单位: ms
    Private write_data As Byte()
    Private Shared connectDone As New System.Threading.ManualResetEvent(False)
    Private tcpSyncClBuffer As Byte() = New Byte(0 To 256) {}
    ''' <summary>
    ''' Reply layout for the last request: total bytes to receive, offset of the first data byte,
    ''' and data byte count. Each is set from write_data(7) before every receive.
    ''' </summary>
    Private ReadByteLen As UInt16 = 2, StartByte As UInt16 = 9, DataByteLen As UInt16 = 2
    ''' <summary>
    ''' True from BeginConnect until ConnectCallback runs.
    ''' </summary>
    Public AsynConnecting As Boolean = False
    ''' <summary>
    ''' ReadData, ReadSuccess and RecTimes carry the asynchronous result. WriteAsyncData clears
    ''' ReadSuccess and RecTimes, and OnReceive fills ReadData and then sets ReadSuccess.
    ''' </summary>
    Public ReadData As Byte()
    Public ReadSuccess As Boolean = False
    Public RecTimes As Byte = 0

    ''' <summary>
    ''' 获取是否已经连接
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Connected() As [Boolean]
        Get
            ' False when no socket exists, including after DisConnect sets it to Nothing.
            Return tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected

        End Get
    End Property

    ''' <summary>
    ''' 发送超时时间设置
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Timeout() As UInt16
        Get
            Return _timeout
        End Get
        Set(ByVal value As UInt16)
            _timeout = value
        End Set
    End Property

    ''' <summary>
    ''' Only stores the address; nothing is parsed or opened until Connect.
    ''' </summary>
    Public Sub New(ByVal ip As String, Optional ByVal port As UInt16 = 502)
        _ip = ip
        _port = port
    End Sub

    ''' <summary>
    ''' tcp连接
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Connect() As Boolean
        Try
            Dim ipAddr As System.Net.IPAddress = Nothing
            ' Text that does not parse as an IP address, such as a host name, is reported as
            ' InfoNum 1.
            If Not System.Net.IPAddress.TryParse(_ip, ipAddr) Then
                CallReturnInfo(ID:=&HFF, funNum:=&HFF, InfoNum:=1)
                Return False
            End If

            ' Closing the old socket first lets Connect also act as a reconnect, which is how
            ' WriteAsyncData uses it after a failure on a dropped link.
            If tcpAsyCl IsNot Nothing Then tcpAsyCl.Close()
            tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' These timeouts govern the blocking Send and Receive used by WriteSyncData and
            ' ReadSyncData, not BeginConnect.
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, _timeout)            '发送超时时间设置
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, _timeout)        '读超时时间设置
            Dim remoteEp As New System.Net.IPEndPoint(ipAddr, _port)

            ' 异步连接 
            AsynConnecting = True

            ' No Return follows, so reaching End Function yields the default False even when the
            ' connect has started. Callers learn the outcome later as InfoNum 0 or 3 on
            ' OnRetrunInfo.
            tcpAsyCl.BeginConnect(remoteEp, New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)

        Catch ex As Exception
            _connected = False
            Return False
        End Try
    End Function


    ''' <summary>
    ''' 异步连接回调函数
    ''' </summary>
    ''' <param name="ar"></param>
    ''' <remarks></remarks>
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        ' Runs on a thread-pool thread, so OnRetrunInfo handlers that touch controls must marshal
        ' to the UI thread themselves.
        AsynConnecting = False
        Dim baseSk As Socket = CType(ar.AsyncState, Socket)
        ' Connected is checked before EndConnect, so a refused or timed-out attempt reports
        ' InfoNum 3 and the exception from its EndConnect is swallowed below.
        If baseSk.Connected Then
            CallReturnInfo(ID:=&HFF, funNum:=&HFF, InfoNum:=0)                  '当前为成功连接
            baseSk.EndConnect(ar)
        Else
            CallReturnInfo(ID:=&H1, funNum:=&HFF, InfoNum:=3)                  '手动断开连接
            Try
                If baseSk IsNot Nothing Then
                    baseSk.EndConnect(ar)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Overridable so a subclass can intercept every status report before, or instead of, raising
    ''' the event.
    ''' </summary>
    Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub

    ''' <summary>
    ''' Builds a Modbus TCP frame: transaction id, protocol 0, length, then everything from the unit
    ''' id on. With dataBuf, Addr, startAddress, length and FunNum are ignored and the last two
    ''' bytes of dataBuf are not sent; for example, a 13-byte dataBuf gives a 17-byte frame whose
    ''' length byte is 11. startAddress must stay below 65536 and dataBuf.Length - 2 below 256, or
    ''' CByte overflows.
    ''' </summary>
    Private Function CreateReadHeader(ByVal id As UInt16, ByVal Addr As Byte, ByVal startAddress As ULong, ByVal length As UInt16, FunNum As Byte, Optional ByVal dataBuf As Byte() = Nothing) As Byte()
        Dim buff As Byte()
        If dataBuf IsNot Nothing Then
            buff = New Byte(0 To 6 + dataBuf.Length - 2 - 1) {}
            '事务元标识符
            buff(0) = CByte(id >> 8)
            buff(1) = CByte(id And &HFF)
            '协议标识符
            buff(2) = 0
            buff(3) = 0
            '长度 
            buff(4) = 0
            buff(5) = CByte(dataBuf.Length - 2)

            For i As Integer = 0 To dataBuf.Length - 2 - 1
                buff(6 + i) = dataBuf(i)
            Next
        Else
            buff = New Byte(0 To 11) {}
            '事务元标识符
            buff(0) = CByte(id >> 8)
            buff(1) = CByte(id And &HFF)
            '协议标识符
            buff(2) = 0
            buff(3) = 0
            '长度 
            buff(4) = 0
            ' Length 6 counts the unit id, the function code, two address bytes and two count
            ' bytes.
            buff(5) = 6
            '单元标识符
            buff(6) = Addr
            buff(7) = CByte(FunNum)                   '功能码
            '起始地址
            buff(8) = CByte(startAddress >> 8)
            buff(9) = CByte(startAddress And &HFF)
            '寄存器数量
            buff(10) = CByte(length >> 8)
            buff(11) = CByte(length And &HFF)

        End If
        Return buff
    End Function

    ''' <summary>
    ''' 发送同步写入请求
    ''' </summary>
    ''' <param name="startAddress"></param>
    ''' <param name="length"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WriteSyncData(ByVal Addr As Byte, ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            ' The function code doubles as the transaction id.
            write_data = CreateReadHeader(FunNum, Addr, startAddress, length, FunNum)
            Try
                ' Blocks for up to Timeout ms; the reply is read separately by ReadSyncData.
                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Return True
            Catch ex As Exception
                CallReturnInfo(ID:=FunNum, funNum:=FunNum, InfoNum:=4)                  '发送命令失败
                Return False
            End Try
        Else
            _connected = False
            CallReturnInfo(ID:=&H2, funNum:=FunNum, InfoNum:=3)                  '手动断开连接
            Return False
        End If
    End Function

    ''' <summary>
    ''' 同步读
    ''' </summary>
    ''' <param name="inData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadSyncData(ByRef inData() As Byte) As Boolean

        ' Needs write_data from an earlier write call; byte 7 is the function code and byte 11 the
        ' low byte of the register count. For code 3 with 10 registers, 10*2+9 = 29 bytes are read
        ' and the 20 data bytes start at offset 9.
        If write_data(7) = 3 Then
            'read NP03-16 Data
            ReadByteLen = CUShort(write_data(11) * 2 + 9)
            StartByte = 9
            DataByteLen = CUShort(write_data(11) * 2)
        ElseIf write_data(7) = 6 Then
            'write Addr Data
            ReadByteLen = 12
            StartByte = 10
            DataByteLen = 2    '低16位
        ElseIf write_data(7) = 5 Then
            'FC05
            ReadByteLen = 12
            StartByte = 10
            DataByteLen = 2    '低16位
        Else
            ReadByteLen = CUShort(write_data(11) * 2 + 9)
            StartByte = 9
            DataByteLen = CUShort(write_data(11) * 2)
        End If

        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            Try
                ' A single Receive may return fewer bytes than requested; any bytes it does not
                ' fill stay zero in this new buffer.
                tcpSyncClBuffer = New Byte(0 To ReadByteLen - 1) {}

                tcpAsyCl.Receive(tcpSyncClBuffer, tcpSyncClBuffer.Length, SocketFlags.None)
                ' inData is replaced with a fresh array of DataByteLen bytes.
                ReDim inData(DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                Return True
            Catch ex As Exception
                CallReturnInfo(ID:=write_data(7), funNum:=write_data(7), InfoNum:=5)                  '读取操作失败
                Return False
            End Try
        Else
            _connected = False
            CallReturnInfo(ID:=&H21, funNum:=write_data(7), InfoNum:=3)                  '手动断开连接
            Return False
        End If
    End Function

    ''' <summary>
    ''' 发送异步写入数据
    ''' </summary>
    ''' <param name="Addr"></param>
    ''' <param name="startAddress"></param>
    ''' <param name="length"></param>
    ''' <param name="FunNum"></param>
    ''' <param name="dataBuf"></param>
    ''' <remarks></remarks>
    Public Sub WriteAsyncData(ByVal Addr As Byte, ByVal startAddress As ULong, ByVal length As UInt16, ByVal FunNum As Byte, Optional ByVal dataBuf As Byte() = Nothing)

        ' Cleared first so a poller never takes the previous reply as the answer to this request.
        ReadSuccess = False

        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            ' Same frame as WriteSyncData, except that dataBuf, when given, supplies the whole
            ' body.
            write_data = CreateReadHeader(FunNum, Addr, startAddress, length, FunNum, dataBuf)
            Try
                '--------------------'Socket.Available 获取已从网络接收且可供读取的数据量。
                Dim Len_Available As Integer = 0
                Dim Array_Buffer() As Byte
                ' Bytes already waiting, such as a late reply to an earlier request, are read and
                ' dropped so the receive below starts at this request's reply.
                While tcpAsyCl.Available <> 0
                    Len_Available = tcpAsyCl.Available
                    Array_Buffer = New Byte(0 To Len_Available - 1) {}
                    tcpAsyCl.Receive(Array_Buffer)
                End While
                '-----------------------

                tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, New AsyncCallback(AddressOf OnSend), tcpAsyCl)

                '异步接收
                '长度计算

                If write_data(7) = 3 Or write_data(7) = 4 Then
                    '读操作，异步接收，返回代数长度
                    ReadByteLen = CUShort(write_data(11) * 2 + 9)
                    StartByte = 9
                    DataByteLen = CUShort(write_data(11) * 2)
                ElseIf write_data(7) = 5 Or write_data(7) = 6 Then
                    '写操作回复长度
                    ReadByteLen = 12
                    StartByte = 10
                    DataByteLen = 2       '低16位
                ElseIf write_data(7) = 9 Then
                    '写操作回复长度
                    ReadByteLen = 14
                    StartByte = 12
                    DataByteLen = 2      '低16位
                ElseIf write_data(7) = 10 Then
                    '写操作回复长度
                    ReadByteLen = CUShort(write_data(12) * 2 + 11)
                    StartByte = 11
                    DataByteLen = CUShort(write_data(12) * 2)
                Else
                    '写操作回复长度
                    ReadByteLen = CUShort(write_data(11) * 2 + 9)
                    StartByte = 9
                    DataByteLen = CUShort(write_data(11) * 2)
                End If

                ' The layout fields and buffer are set before BeginReceive because OnReceive reads
                ' them when it runs.
                tcpSyncClBuffer = New Byte(0 To ReadByteLen - 1) {}
                For icount As Integer = 0 To ReadByteLen - 1
                    tcpSyncClBuffer(icount) = 0
                Next
                RecTimes = 0
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), tcpAsyCl)
            Catch ex As Exception
                ' A failure on a dropped link triggers a reconnect, but the request itself is not
                ' repeated.
                If Not tcpAsyCl.Connected Then
                    Connect()
                Else
                    CallReturnInfo(ID:=write_data(7), funNum:=write_data(7), InfoNum:=5)                  '读取操作失败
                End If
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Any send failure is reported as InfoNum 4 with the marker &amp;HFF, since the request's
    ''' context is not kept here.
    ''' </summary>
    Private Sub OnSend(ByVal result As IAsyncResult)
        If Not result.IsCompleted Then
            CallReturnInfo(ID:=&HFF, funNum:=&HFF, InfoNum:=4)                  '发送命令失败
        End If
        Try
            CType(result.AsyncState, Socket).EndSend(result)
        Catch ex As Exception
            CallReturnInfo(ID:=&HFF, funNum:=&HFF, InfoNum:=4)                  '发送命令失败
        End Try
    End Sub

    ''' <summary>
    ''' 异步接收回调函数 
    ''' </summary>
    ''' <param name="result"></param>
    ''' <remarks></remarks>
    Private Sub OnReceive(ByVal result As IAsyncResult)
        If Not result.IsCompleted Then
            ReadSuccess = False
            CallReturnInfo(ID:=&HFF, funNum:=&HFF, InfoNum:=5)                  '轮询读取操作失败
            Exit Sub
        End If
        ' No bytes, or a receive that ended in an error, publishes nothing.
        Dim n As Integer = 0
        Try
            ' n is the byte count of this single receive; zero means the peer closed the
            ' connection or EndReceive threw.
            n = CType(result.AsyncState, Socket).EndReceive(result)
        Catch ex As Exception
        End Try
        If n = 0 Then
            CallReturnInfo(ID:=&HFF, funNum:=&HFF, InfoNum:=5)                  '轮询读取操作失败
            Exit Sub
        End If
        ' ReadData is replaced rather than reused, so an array a caller kept from an earlier read
        ' keeps its old values.
        ReDim ReadData(DataByteLen - 1)
        Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)

        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "MdbusTCP收到数据" + vbTab + SharedFun.ByteArray2HexString(tcpSyncClBuffer), False)
        ' Set last so a poller sees ReadSuccess only after ReadData is complete.
        ReadSuccess = True

    End Sub

    ''' <summary>
    ''' Tcp 连接 断开
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DisConnect()
        Dispose()
    End Sub


    ''' <summary>
    ''' Shutdown can throw on a half-closed socket, so its exception is swallowed. Close and
    ''' clearing the field then leave Connected False, and Connect is needed before the next
    ''' request.
    ''' </summary>
    Protected Sub Dispose()
        If tcpAsyCl IsNot Nothing Then
            If tcpAsyCl.Connected Then
                Try
                    tcpAsyCl.Shutdown(SocketShutdown.Both)
                Catch ex As Exception
                End Try
            End If
            tcpAsyCl.Close()
            tcpAsyCl = Nothing
        End If
    End Sub

End Class
