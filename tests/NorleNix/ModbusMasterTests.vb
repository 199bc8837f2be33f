Imports System.Net
Imports System.Net.Sockets
Imports NorleNix

Public Class ModbusMasterTests

    <Fact>
    Public Sub Calc_CRC_GivesTheModbusCrcOfAKnownFrame()
        ' Both CRC registers are seeded with FF, the Modbus CRC-16 start value. Calc_CRC then
        ' folds in one byte per call.
        Common.CRCH = &HFF : Common.CRCL = &HFF
        For Each b As Byte In New Byte() {&H1, &H3, &H0, &H0, &H0, &HA}
            Common.Calc_CRC(b)
        Next
        ' The frame 01 03 00 00 00 0A reads ten holding registers from address 0 at unit 1. Its
        ' Modbus CRC is 0xCDC5, which is sent low byte C5 first and high byte CD second.
        Assert.Equal(&HC5, CInt(Common.CRCL))
        Assert.Equal(&HCD, CInt(Common.CRCH))
    End Sub

    ''' <summary>Connects Common's master over ModbusTCP to a listener on 127.0.0.1.</summary>
    Private Shared Sub ConnectTo(ByVal port As Integer)
        ' Connect is followed by a poll of up to 5 s on Connected. A timeout is not reported here.
        ' The flags then send ReadWriteData down the TCP path with no error left over.
        Common.TCPClient = New ModbusTCP("127.0.0.1", port)
        Common.TCPClient.Connect()
        Dim t = Now.AddSeconds(5)
        Do Until Common.TCPClient.Connected OrElse Now > t
            Threading.Thread.Sleep(10)
        Loop
        Common.TCP_IP = True : Common.USB_Com = False : Common.Com_Err = False
    End Sub

    ''' <summary>Answers one request on listener with its MBAP header and unit echoed, then pdu (function code and data).</summary>
    Private Shared Function AnswerOnce(ByVal listener As TcpListener, ByVal pdu() As Byte) As Threading.Tasks.Task
        ' Runs on a pool thread and accepts one client. It reads the 12-byte request (7-byte MBAP
        ' header plus function, address and count). The reply echoes the transaction id, uses
        ' protocol id 0, and sets its length to the pdu plus the unit byte.
        Return Threading.Tasks.Task.Run(
            Sub()
                Using c = listener.AcceptTcpClient(), s = c.GetStream()
                    Dim req(11) As Byte
                    s.Read(req, 0, 12)
                    ' For example, pdu {3,4,&H12,&H34,0,&HFF} gives length 7 and a 13-byte reply.
                    Dim rsp() As Byte = New Byte() {req(0), req(1), 0, 0, 0, CByte(pdu.Length + 1), req(6)}.Concat(pdu).ToArray()
                    s.Write(rsp, 0, rsp.Length)
                    ' Holding the connection for 500 ms lets the master read the reply before the
                    ' socket closes.
                    Threading.Thread.Sleep(500)
                End Using
            End Sub)
    End Function

    <Fact>
    Public Sub ReadWriteData_ReadsHoldingRegistersOverModbusTcp()
        ' Port 0 lets the system choose the port, which is then read back from LocalEndpoint.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim server = AnswerOnce(listener, {3, 4, &H12, &H34, &H0, &HFF}) ' function 3, 4 data bytes: 0x1234, 0x00FF
        ConnectTo(port)
        Assert.True(Common.ReadWriteData(1, 3, 2000, 2))
        ' The reply bytes are paired big-endian: 12 34 becomes &H1234 and 00 FF becomes &HFF.
        Assert.Equal(New UInt16() {&H1234, &HFF}, Common.InData)
        server.Wait()
        listener.Stop()
        Common.TCPClient.DisConnect()
    End Sub

    <Fact>
    Public Sub ReadWriteData_FailsAfterTheTimeoutWhenNothingAnswers()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        ConnectTo(CType(listener.LocalEndpoint, IPEndPoint).Port)
        ' Accepting the connection completes it, but this peer never answers, so the read can only
        ' end by its timeout.
        Dim peer = listener.AcceptTcpClient()
        Common.TestConnect = True
        Try
            Assert.False(Common.ReadWriteData(1, 3, 2000, 2))
            Assert.True(Common.ComData_Err)
        Finally
            ' TestConnect is shared state, so it is reset in Finally.
            Common.TestConnect = False
            peer.Close() : listener.Stop() : Common.TCPClient.DisConnect()
        End Try
    End Sub

    <Fact>
    Public Sub ReadWriteData_FailsWhenThePeerClosesInsteadOfAnswering()
        ' The closed connection's empty receive was taken for a reply of zeros.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim server = Threading.Tasks.Task.Run(
            Sub()
                Using c = listener.AcceptTcpClient(), s = c.GetStream()
                    ' The server reads the request and leaves the Using block, which closes the
                    ' connection without sending a reply.
                    s.Read(New Byte(11) {}, 0, 12)
                End Using
            End Sub)
        ConnectTo(CType(listener.LocalEndpoint, IPEndPoint).Port)
        Common.TestConnect = True
        Try
            Assert.False(Common.ReadWriteData(1, 3, 2000, 2))
        Finally
            Common.TestConnect = False
            server.Wait() : listener.Stop() : Common.TCPClient.DisConnect()
        End Try
    End Sub

    <Fact>
    Public Sub ReadWriteData_ACoilReadOfThreeDataBytesKeepsTheThirdByte()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim server = AnswerOnce(listener, {1, 3, &H12, &H34, &H5}) ' function 1, 3 data bytes
        ConnectTo(CType(listener.LocalEndpoint, IPEndPoint).Port)
        Assert.True(Common.ReadWriteData(1, 1, 0, 20))
        ' With three data bytes 12 34 05, the first two form &H1234 and the odd third byte stays
        ' as its own word, &H5.
        Assert.Equal(New UInt16() {&H1234, &H5}, Common.InData)
        server.Wait()
        listener.Stop()
        Common.TCPClient.DisConnect()
    End Sub

    <Fact>
    Public Sub ReadWriteZiKu_AFailureOnThePortReleasesTheCommunicationHold()
        ' The same setup as the picture test: the serial path with a closed port, so the font
        ' transfer fails and Com_Hold is checked.
        Common.TCP_IP = False : Common.USB_Com = False
        If Common.COM.IsOpen Then Common.COM.Close()
        Assert.False(Common.ReadWriteZiKu(0, 9, &H803C800, 0))
        Assert.False(Common.Com_Hold)
    End Sub
End Class
