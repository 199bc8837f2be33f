' Stand-in for the USB HID link to a controller (the HID device and its driver, which cannot be had
' here). Compiled into NorleNix. WriteReport/ReadReport hand the reports over loopback TCP to the
' controller stand-in (stubs/ControllerStandIn, option -usb PORT), which takes each report as a
' Modbus RTU frame and answers with one. Port: environment variable STANDIN_USB_PORT, default 5021.
Imports System.Net.Sockets

Public Module USB_HID
    Private Link As TcpClient

    ''' <summary>Sends one report. Returns the number of bytes sent, 0 on failure.</summary>
    Public Function WriteReport(ByVal data() As Byte) As Integer
        Try
            If Link Is Nothing OrElse Not Link.Connected Then
                Dim port As String = Environment.GetEnvironmentVariable("STANDIN_USB_PORT")
                Link = New TcpClient()
                Link.NoDelay = True
                Link.Connect("127.0.0.1", If(String.IsNullOrEmpty(port), 5021, CInt(port)))
            End If
            ' A reply nobody read (e.g. after a timeout) is dropped, like a stale input report.
            While Link.Available > 0
                Link.GetStream().Read(New Byte(Link.Available - 1) {}, 0, Link.Available)
            End While
            Link.GetStream().Write(data, 0, data.Length)
            Return data.Length
        Catch ex As Exception
            If Link IsNot Nothing Then Link.Close()
            Link = Nothing
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Fills data (its length is the reply length the caller expects) with the next reply. False
    ''' while fewer bytes than that have come.
    ''' </summary>
    Public Function ReadReport(ByRef data() As Byte) As Boolean
        Try
            If Link Is Nothing OrElse Link.Available < data.Length Then Return False
            Dim got As Integer = 0
            While got < data.Length
                got += Link.GetStream().Read(data, got, data.Length - got)
            End While
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
