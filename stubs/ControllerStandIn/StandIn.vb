' Stand-in for a battery controller (there is no controller here): a Modbus register map in memory,
' loaded from registers/<TYPE>.txt, answering Modbus TCP on 127.0.0.1, Modbus RTU on a serial
' device (a socat pty), the USB HID reports of stubs/UsbHid.vb (RTU frames over loopback TCP) and
' the CAN frames of stubs/ControlCAN.c (see CanTargets.vb). Commands on standard input let a test
' read back what was written. Usage and file format: stubs/README.md.
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module StandIn
    Public ReadOnly Coils(65535) As Boolean
    Public ReadOnly Holding(65535) As UShort
    Public ReadOnly Inputs(65535) As UShort
    ''' <summary>Flash written with function 10, in 2048-byte pages; a missing page reads &amp;HFF.</summary>
    Private ReadOnly FlashPages As New Dictionary(Of Long, Byte())
    Public ReadOnly Gate As New Object
    Private RegDir As String
    Private Verbose As Boolean

    Sub Main(ByVal args() As String)
        Dim opt As New Dictionary(Of String, String)
        Dim type As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            If args(i).StartsWith("-") Then
                If args(i) = "-v" Or args(i) = "-stay" Then
                    opt(args(i)) = "1"
                ElseIf i + 1 < args.Length Then
                    opt(args(i)) = args(i + 1)
                    i += 1
                End If
            Else
                type = args(i)
            End If
            i += 1
        End While
        If type Is Nothing Then
            Console.Error.WriteLine("usage: ControllerStandIn.exe TYPE|FILE [-tcp PORT] [-serial DEVICE [-baud N]] [-usb PORT] [-can PORT] [-canboot 170,1] [-image DIR] [-v] [-stay]")
            Environment.Exit(2)
        End If
        Verbose = opt.ContainsKey("-v")
        Dim file As String = type
        If Not IO.File.Exists(file) Then file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registers", type & ".txt")
        RegDir = Path.GetDirectoryName(Path.GetFullPath(file))
        LoadFile(file)

        If opt.ContainsKey("-tcp") Then Listen(CInt(opt("-tcp")), AddressOf ServeTcp)
        If opt.ContainsKey("-usb") Then Listen(CInt(opt("-usb")), Sub(c) ServeRtu(c.GetStream()))
        If opt.ContainsKey("-serial") Then
            Dim port As New SerialPort(opt("-serial"), If(opt.ContainsKey("-baud"), CInt(opt("-baud")), 9600))
            ' Frames are split by each function's length, not by the 3.5-character silence of
            ' Modbus RTU; only a 200 ms read timeout with nothing received drops a partial frame.
            port.ReadTimeout = 200
            port.Open()
            Start(Sub() ServeRtu(port.BaseStream))
        End If
        If opt.ContainsKey("-can") Then
            CanTargets.Start(CInt(opt("-can")), If(opt.ContainsKey("-canboot"), opt("-canboot"), "170,1"), If(opt.ContainsKey("-image"), opt("-image"), "."))
        End If
        Console.WriteLine("ready")
        Console.Out.Flush()
        Do
            Dim line As String = Console.In.ReadLine()
            If line Is Nothing Then Exit Do
            Console.WriteLine(Command(line.Trim()))
            Console.Out.Flush()
        Loop
        If opt.ContainsKey("-stay") Then Thread.Sleep(Timeout.Infinite)
        Environment.Exit(0)
    End Sub

    Public Sub Log(ByVal text As String)
        If Verbose Then Console.Error.WriteLine(text)
    End Sub

    Private Sub Start(ByVal work As ThreadStart)
        Dim t As New Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

#Region "Register file"
    Private Sub LoadFile(ByVal file As String)
        For Each line As String In IO.File.ReadAllLines(file)
            Dim err As String = ApplyLine(line)
            If err IsNot Nothing Then Console.Error.WriteLine(file & ": " & err & ": " & line)
        Next
    End Sub

    Private Function Number(ByVal s As String) As Long
        If s.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt64(s.Substring(2), 16)
        Return Long.Parse(s)
    End Function

    ''' <summary>
    ''' Applies one register-file line ("table address[-last] value..." or "include file");
    ''' returns Nothing or an error text.
    ''' </summary>
    Public Function ApplyLine(ByVal line As String) As String
        Dim quoted As Boolean = False
        For k As Integer = 0 To line.Length - 1
            If line(k) = """"c Then quoted = Not quoted
            If line(k) = "#"c And Not quoted Then line = line.Substring(0, k) : Exit For
        Next
        Dim parts() As String = line.Trim().Split(New Char() {" "c, ControlChars.Tab}, 3, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length = 0 Then Return Nothing
        Try
            If parts(0) = "include" Then
                LoadFile(Path.Combine(RegDir, parts(1)))
                Return Nothing
            End If
            Dim range() As String = parts(1).Split("-"c)
            Dim first As Long = Number(range(0))
            Dim last As Long = Number(range(range.Length - 1))
            Dim values As New List(Of Long)
            Dim rest As String = parts(2).Trim()
            If rest.StartsWith("""") Then
                Dim text As String = rest.Substring(1, rest.LastIndexOf(""""c) - 1)
                text = text.PadRight(Math.Max(2 * (last - first + 1), text.Length + text.Length Mod 2))
                For k As Integer = 0 To text.Length - 2 Step 2
                    values.Add((AscW(text(k)) And &HFF) + ((AscW(text(k + 1)) And &HFF) << 8))
                Next
            Else
                For Each v As String In rest.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    values.Add(Number(v))
                Next
                While values.Count < last - first + 1
                    values.Add(values(values.Count - 1))
                End While
            End If
            SyncLock Gate
                For k As Integer = 0 To values.Count - 1
                    Select Case parts(0)
                        Case "coil" : Coils(first + k) = values(k) <> 0
                        Case "holding" : Holding(first + k) = CUShort(values(k) And &HFFFF)
                        Case "input" : Inputs(first + k) = CUShort(values(k) And &HFFFF)
                        Case Else : Return "unknown table"
                    End Select
                Next
            End SyncLock
            Return Nothing
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>One command from standard input; returns the answer line.</summary>
    Private Function Command(ByVal line As String) As String
        Dim w() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If w.Length = 0 Then Return ""
        Try
            Select Case w(0)
                Case "quit"
                    Environment.Exit(0)
                Case "get", "flash"
                    ' get TABLE ADDRESS [COUNT]   flash ADDRESS COUNT
                    Dim at As Integer = If(w(0) = "get", 2, 1)
                    Dim a As Long = Number(w(at))
                    Dim n As Integer = If(w.Length > at + 1, CInt(Number(w(at + 1))), 1)
                    Dim out As New List(Of String)
                    SyncLock Gate
                        For k As Long = a To a + n - 1
                            If w(0) = "flash" Then
                                out.Add(ReadFlash(k).ToString("X2"))
                            ElseIf w(1) = "coil" Then
                                out.Add(If(Coils(k), "1", "0"))
                            Else
                                out.Add(If(w(1) = "input", Inputs(k), Holding(k)).ToString())
                            End If
                        Next
                    End SyncLock
                    Return String.Join(If(w(0) = "flash", "", " "), out)
                Case "can"
                    Return CanTargets.Command(w)
                Case Else
                    Dim err As String = ApplyLine(line)
                    Return If(err Is Nothing, "ok", "error " & err)
            End Select
        Catch ex As Exception
            Return "error " & ex.Message
        End Try
        Return ""
    End Function
#End Region

#Region "Modbus"
    Private Function ReadFlash(ByVal a As Long) As Byte
        Dim page() As Byte = Nothing
        If FlashPages.TryGetValue(a \ 2048, page) Then Return page(CInt(a Mod 2048))
        Return &HFF
    End Function

    Private Sub WriteFlash(ByVal a As Long, ByVal v As Byte)
        Dim page() As Byte = Nothing
        If Not FlashPages.TryGetValue(a \ 2048, page) Then
            page = Enumerable.Repeat(CByte(&HFF), 2048).ToArray()
            FlashPages(a \ 2048) = page
        End If
        page(CInt(a Mod 2048)) = v
    End Sub

    ''' <summary>
    ''' Answers one request: req holds unit address, function and data, without CRC or TCP header;
    ''' the reply has the same form.
    ''' </summary>
    Public Function Answer(ByVal req() As Byte) As Byte()
        Dim fn As Byte = req(1)
        Dim a As Integer = (CInt(req(2)) << 8) Or req(3)
        Dim c As Integer = (CInt(req(4)) << 8) Or req(5)
        Dim r As New List(Of Byte)({req(0), fn})
        Log("fn " & fn & " address " & a & " count/value " & c)
        SyncLock Gate
            Select Case fn
                Case 1, 3, 4
                    ' A count below 1 gets exception 2 here, and counts above 125 registers or
                    ' 2000 coils are still served; the Modbus specification answers a quantity
                    ' outside those limits with exception 3.
                    If c < 1 Or a + c > 65536 Then Return {req(0), CByte(fn Or &H80), 2}
                    If fn = 1 Then
                        r.Add(CByte((c + 7) \ 8))
                        For k As Integer = 0 To c - 1 Step 8
                            Dim b As Integer = 0
                            For j As Integer = 0 To Math.Min(7, c - 1 - k)
                                If Coils(a + k + j) Then b = b Or (1 << j)
                            Next
                            r.Add(CByte(b))
                        Next
                    Else
                        ' The byte count keeps only its low 8 bits, so a read of 128 registers
                        ' reports 0 while sending 256 data bytes; Modbus caps a register read at
                        ' 125, whose 250 bytes fit.
                        r.Add(CByte((2 * c) And &HFF))
                        For k As Integer = a To a + c - 1
                            Dim v As UShort = If(fn = 3, Holding(k), Inputs(k))
                            r.Add(CByte(v >> 8))
                            r.Add(CByte(v And &HFF))
                        Next
                    End If
                    Return r.ToArray()
                Case 5
                    ' Any nonzero value turns the coil on, while Modbus accepts only FF00 (on) and
                    ' 0000 (off) and answers other values with exception 3.
                    Coils(a) = c <> 0
                Case 6
                    Holding(a) = CUShort(c)
                Case 16
                    ' Neither the byte count in req(6) nor the Modbus limit of 123 registers is
                    ' checked here; the count from the header alone decides how many registers are
                    ' taken.
                    For k As Integer = 0 To c - 1
                        Holding(a + k) = CUShort((CInt(req(7 + 2 * k)) << 8) Or req(8 + 2 * k))
                    Next
                Case 9
                    ' Flash command: 4-byte address, operation 0 unlock, 1 erase its 2 KB page, 2 lock.
                    Dim fa As Long = (CLng(req(2)) << 24) Or (CLng(req(3)) << 16) Or (CLng(req(4)) << 8) Or req(5)
                    If ((CInt(req(6)) << 8) Or req(7)) = 1 Then FlashPages.Remove(fa \ 2048)
                    Return req.Take(8).ToArray()
                Case 10
                    ' Flash write: 4-byte address, one-byte count, data; the header is echoed.
                    Dim fa As Long = (CLng(req(2)) << 24) Or (CLng(req(3)) << 16) Or (CLng(req(4)) << 8) Or req(5)
                    For k As Integer = 0 To req(6) - 1
                        WriteFlash(fa + k, req(7 + k))
                    Next
                    Return req.Take(7).ToArray()
                Case Else
                    Return {req(0), CByte(fn Or &H80), 1}
            End Select
        End SyncLock
        Return req.Take(6).ToArray()
    End Function

    Public Function Crc(ByVal data() As Byte, ByVal count As Integer) As UShort
        Dim v As Integer = &HFFFF
        For k As Integer = 0 To count - 1
            v = v Xor data(k)
            For j As Integer = 1 To 8
                v = If((v And 1) <> 0, (v >> 1) Xor &HA001, v >> 1)
            Next
        Next
        Return CUShort(v)
    End Function

    ''' <summary>Length of the RTU request at the head of buf (at least 8 bytes there).</summary>
    Private Function FrameLength(ByVal buf As List(Of Byte)) As Integer
        Select Case buf(1)
            Case 9 : Return 10
            Case 10, 15, 16 : Return buf(6) + 9
            Case Else : Return 8
        End Select
    End Function

    ''' <summary>
    ''' Serves Modbus RTU on a byte stream (serial port or the USB stand-in's socket); a read
    ''' timeout drops a partial frame.
    ''' </summary>
    Private Sub ServeRtu(ByVal s As Stream)
        Dim buf As New List(Of Byte)
        Dim b(1023) As Byte
        Try
            Do
                Dim n As Integer
                Try
                    n = s.Read(b, 0, b.Length)
                Catch ex As TimeoutException
                    buf.Clear()
                    Continue Do
                End Try
                If n <= 0 Then Exit Do
                buf.AddRange(b.Take(n))
                While buf.Count >= 8
                    Dim need As Integer = FrameLength(buf)
                    If buf.Count < need Then Exit While
                    Dim f() As Byte = buf.GetRange(0, need).ToArray()
                    If Crc(f, need - 2) <> (f(need - 2) Or (CInt(f(need - 1)) << 8)) Then
                        buf.RemoveAt(0)
                        Continue While
                    End If
                    buf.RemoveRange(0, need)
                    Dim r As New List(Of Byte)(Answer(f))
                    Dim v As UShort = Crc(r.ToArray(), r.Count)
                    r.Add(CByte(v And &HFF))
                    r.Add(CByte(v >> 8))
                    s.Write(r.ToArray(), 0, r.Count)
                End While
            Loop
        Catch ex As Exception
            Log("rtu: " & ex.Message)
        End Try
    End Sub

    Private Sub Listen(ByVal port As Integer, ByVal serve As Action(Of TcpClient))
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Start(Sub()
                  Do
                      Dim c As TcpClient = l.AcceptTcpClient()
                      c.NoDelay = True
                      Start(Sub()
                                serve(c)
                                c.Close()
                            End Sub)
                  Loop
              End Sub)
    End Sub

    Private Function ReadExact(ByVal s As Stream, ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim k As Integer = s.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    ''' <summary>Serves Modbus TCP: 6-byte header (transaction, protocol, length), then the request.</summary>
    Private Sub ServeTcp(ByVal c As TcpClient)
        Dim s As NetworkStream = c.GetStream()
        Try
            Do
                Dim h() As Byte = ReadExact(s, 6)
                If h Is Nothing Then Exit Do
                Dim req() As Byte = ReadExact(s, (CInt(h(4)) << 8) Or h(5))
                If req Is Nothing Then Exit Do
                Dim r() As Byte = Answer(req)
                Dim out As New List(Of Byte)({h(0), h(1), 0, 0, CByte(r.Length >> 8), CByte(r.Length And &HFF)})
                out.AddRange(r)
                s.Write(out.ToArray(), 0, out.Count)
            Loop
        Catch ex As Exception
            Log("tcp: " & ex.Message)
        End Try
    End Sub
#End Region
End Module
