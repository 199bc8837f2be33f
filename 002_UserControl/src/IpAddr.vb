''' <summary>An IPv4 address entered as four parts of 0-255 (a part reads at most 255).</summary>
Public Class IpAddr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Four boxes, one per part, indexed 0 to 3 by Part; an index outside that range throws.
    ''' </summary>
    Private parts(3) As TextBox

    Public Sub New()
        Me.Size = New Size(151, 21)
        For i As Integer = 0 To 3
            ' Boxes sit 38 pixels apart, and each of the first three is followed by a dot label in
            ' the gap.
            parts(i) = New TextBox With {.MaxLength = 3, .Text = "0", .Location = New Point(i * 38, 0), .Size = New Size(32, 21)}
            Me.Controls.Add(parts(i))
            If i < 3 Then Me.Controls.Add(New Label With {.Text = ".", .AutoSize = True, .Location = New Point(i * 38 + 33, 4)})
        Next
    End Sub

    Private Property Part(ByVal i As Integer) As Long
        Get
            ' Val reads the leading digits and gives 0 for empty or non-numeric text, and
            ' MaxLength 3 lets "999" through, which reads 255.
            Return Math.Min(CLng(Val(parts(i).Text)), 255)
        End Get
        Set(ByVal value As Long)
            ' Both ends are clamped on write, so -1 shows 0 and 300 shows 255.
            parts(i).Text = Math.Min(Math.Max(value, 0), 255).ToString()
        End Set
    End Property

    Public Property Addr1() As Long
        Get
            Return Part(0)
        End Get
        Set(ByVal value As Long)
            Part(0) = value
        End Set
    End Property

    Public Property Addr2() As Long
        Get
            Return Part(1)
        End Get
        Set(ByVal value As Long)
            Part(1) = value
        End Set
    End Property

    Public Property Addr3() As Long
        Get
            Return Part(2)
        End Get
        Set(ByVal value As Long)
            Part(2) = value
        End Set
    End Property

    Public Property Addr4() As Long
        Get
            Return Part(3)
        End Get
        Set(ByVal value As Long)
            Part(3) = value
        End Set
    End Property

    ''' <summary>The address as "a.b.c.d".</summary>
    Public Property IpAddress() As String
        Get
            Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
        End Get
        Set(ByVal value As String)
            Dim s() As String = value.Split("."c)
            ' Only the parts present are set: "10.1" changes parts 0 and 1 and leaves the rest,
            ' and any text after a fourth dot is ignored.
            For i As Integer = 0 To Math.Min(3, s.Length - 1)
                Part(i) = Val(s(i))
            Next
        End Set
    End Property

End Class
