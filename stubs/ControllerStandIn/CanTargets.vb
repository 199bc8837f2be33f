' Stand-in for the modules on the CAN bus (there is no bus here): answers the frames that
' stubs/ControlCAN.c hands over as UDP datagrams (ID 4 bytes little-endian, DataLen, Data 8).
' Two kinds of target answer:
' - boot loaders (003 CAN_BOOT): IDs command<<16 | module<<8 | &HEE; Erase 0, Write-info 1, Data 2,
'   Check 3, Jump 5; replies ACK 8 / NAK 9. The image received is written to DIR/module<id>.bin
'   when the module is told to jump to its application;
' - HBMU300 register access (010 CAN_BOOT_HBMU300): IDs &H04 cmd module &HF0, replies
'   &H04 cmd &HF0 module; Mod_Info 1 (input registers 50000-50039), Write_Reg 6, Broadcast 10,
'   any other command reads holding registers, three a frame after a sequence byte.
Imports System.Net
Imports System.Net.Sockets

Public Module CanTargets
    Private Class Boot
        Public InBoot As Boolean
        Public Mute As Boolean
        Public Image() As Byte
        Public Offset As Long
        Public Need As Long
        Public Block As New List(Of Byte)
    End Class

    Private ReadOnly Modules As New Dictionary(Of Integer, Boot)
    Private Udp As UdpClient
    Private ImageDir As String

    Public Sub Start(ByVal port As Integer, ByVal bootIds As String, ByVal dir As String)
        For Each id As String In bootIds.Split(","c)
            If id.Trim() <> "" Then Modules(CInt(id)) = New Boot()
        Next
        ImageDir = dir
        Udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, port))
        Dim t As New Threading.Thread(AddressOf Serve)
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>"can mute ID" / "can unmute ID": the module stops / starts answering.</summary>
    Public Function Command(ByVal w() As String) As String
        SyncLock Gate
            Modules(CInt(w(2))).Mute = (w(1) = "mute")
        End SyncLock
        Return "ok"
    End Function

    Private Sub Serve()
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim b() As Byte = Udp.Receive(from)
            If b.Length < 13 Then Continue Do
            Dim id As UInteger = BitConverter.ToUInt32(b, 0)
            Dim data() As Byte = b.Skip(5).Take(Math.Min(CInt(b(4)), 8)).ToArray()
            Log("can " & Hex(id) & " " & BitConverter.ToString(data))
            Dim replies As New List(Of Byte())
            SyncLock Gate
                If (id And &HFF) = &HEE And id < &H1000000 Then
                    BootFrame(id, data, replies)
                ElseIf id >> 24 = 4 And (id And &HFF) = &HF0 Then
                    RegisterFrame(id, data, replies)
                End If
            End SyncLock
            For Each r As Byte() In replies
                Udp.Send(r, r.Length, from)
            Next
        Loop
    End Sub

    Private Function Frame(ByVal id As UInteger, ByVal ParamArray data() As Byte) As Byte()
        Dim f(12) As Byte
        BitConverter.GetBytes(id).CopyTo(f, 0)
        f(4) = CByte(data.Length)
        data.CopyTo(f, 5)
        Return f
    End Function

    Private Function BE(ByVal d() As Byte, ByVal at As Integer) As Long
        Return (CLng(d(at)) << 24) Or (CLng(d(at + 1)) << 16) Or (CLng(d(at + 2)) << 8) Or d(at + 3)
    End Function

    Private Sub BootFrame(ByVal id As UInteger, ByVal d() As Byte, ByVal replies As List(Of Byte()))
        Dim cmd As Integer = CInt(id >> 16)
        Dim m As Integer = CInt((id >> 8) And &HFF)
        Dim t As Boot = Nothing
        If Not Modules.TryGetValue(m, t) OrElse t.Mute Then Return
        Dim ack As UInteger = &H800EEUI Or CUInt(m << 8)
        Dim nak As UInteger = &H900EEUI Or CUInt(m << 8)
        Select Case cmd
            Case 3 ' Check: version 1.2, data4-7 &HAA in the boot loader
                Dim f As Byte = If(t.InBoot, CByte(&HAA), CByte(0))
                replies.Add(Frame(ack, 0, 1, 0, 2, f, f, f, f))
            Case 5 ' Jump: &H55 to the boot loader, anything else to the application
                t.InBoot = d.Length > 0 AndAlso d(0) = &H55
                If Not t.InBoot And t.Image IsNot Nothing Then
                    IO.File.WriteAllBytes(IO.Path.Combine(ImageDir, "module" & m & ".bin"), t.Image)
                    t.Image = Nothing
                End If
            Case 0 ' Erase: 4-byte image size
                If Not t.InBoot Or d.Length < 4 Then replies.Add(Frame(nak)) : Return
                t.Image = Enumerable.Repeat(CByte(&HFF), CInt(BE(d, 0))).ToArray()
                replies.Add(Frame(ack))
            Case 1 ' Write-info: 4-byte offset, 4-byte block length (data and 2 CRC bytes)
                If t.Image Is Nothing Or d.Length < 8 Then replies.Add(Frame(nak)) : Return
                t.Offset = BE(d, 0)
                t.Need = BE(d, 4)
                t.Block.Clear()
                replies.Add(Frame(ack))
            Case 2 ' Data: up to 8 bytes a frame; one ACK when the block is complete
                If t.Image Is Nothing Or t.Need = 0 Then Return
                t.Block.AddRange(d)
                If t.Block.Count < t.Need Then Return
                Dim n As Integer = CInt(t.Need) - 2
                t.Need = 0
                If t.Offset + n > t.Image.Length Then replies.Add(Frame(nak)) : Return
                t.Block.CopyTo(0, t.Image, CInt(t.Offset), n)
                replies.Add(Frame(ack))
        End Select
    End Sub

    Private Sub RegisterFrame(ByVal id As UInteger, ByVal d() As Byte, ByVal replies As List(Of Byte()))
        Dim cmd As Integer = CInt((id >> 16) And &HFF)
        Dim m As Integer = CInt((id >> 8) And &HFF)
        Dim reply As UInteger = &H4000000UI Or CUInt(cmd << 16) Or &HF000UI Or CUInt(m)
        Dim a As Integer = If(d.Length >= 2, d(0) Or (CInt(d(1)) << 8), 0)
        Dim v As Integer = If(d.Length >= 4, d(2) Or (CInt(d(3)) << 8), 0)
        Dim regs() As UShort
        Select Case cmd
            Case 6, 10 ' Write_Reg (status 0 in data0), Broadcast (no reply)
                Holding(a) = CUShort(v)
                If cmd = 6 Then replies.Add(Frame(reply, 0))
                Return
            Case 1 ' Mod_Info
                regs = Inputs.Skip(50000).Take(40).ToArray()
            Case Else
                regs = Holding.Skip(a).Take(v).ToArray()
        End Select
        For k As Integer = 0 To regs.Length - 1 Step 3
            Dim f(6) As Byte
            f(0) = CByte((k \ 3) And &HFF)
            For j As Integer = 0 To 2
                If k + j < regs.Length Then
                    f(1 + 2 * j) = CByte(regs(k + j) And &HFF)
                    f(2 + 2 * j) = CByte(regs(k + j) >> 8)
                End If
            Next
            replies.Add(Frame(reply, f))
        Next
    End Sub
End Module
