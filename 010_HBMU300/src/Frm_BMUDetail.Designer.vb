<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_BMUDetail
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend toolTip1, toolTip2 As System.Windows.Forms.ToolTip
    Friend GroupBox2, GroupBox4, GroupBox7, GroupBox8 As System.Windows.Forms.GroupBox
    Friend Panel2, Panel3 As System.Windows.Forms.FlowLayoutPanel
    Friend PictureBoxFanState, PictureBoxfanErr As System.Windows.Forms.PictureBox
    Friend ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown9, NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend Label1, Label2, Label3, Label5, Label6, Label8, Label21, Label22, Label23, Label24, Label25, Label26, Label27, Label54, Label58, Label59, Label66, Label75, Label95, Label115 As System.Windows.Forms.Label
    Friend CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15, CheckBox16,
           CheckBox17, CheckBox18, CheckBox19, CheckBox20, CheckBox21, CheckBox22, CheckBox23, CheckBox24, CheckBox25, CheckBox26, CheckBox27, CheckBox28, CheckBox29, CheckBox30, CheckBox31, CheckBox32,
           CheckBox33, CheckBox34, CheckBox35, CheckBox36, CheckBox37, CheckBox38, CheckBox39, CheckBox40, CheckBox41, CheckBox42, CheckBox43, CheckBox44, CheckBox45, CheckBox46, CheckBox47, CheckBox48,
           CheckBox49, CheckBox50, CheckBox51, CheckBox52, CheckBox53, CheckBox54, CheckBox55, CheckBox56, CheckBox57, CheckBox58, CheckBox59, CheckBox60, CheckBox61, CheckBox62, CheckBox63, CheckBox64, CheckBox65 As System.Windows.Forms.CheckBox

    ''' <summary>控件按行排在一个自上而下的 FlowLayoutPanel 中；标题文字由 Linguister 设置。</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components) With {.Interval = 1000}
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.toolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Label1 = NewLabel() : Label2 = NewLabel() : Label3 = NewLabel() : Label5 = NewLabel() : Label6 = NewLabel() : Label8 = NewLabel() : Label21 = NewLabel() : Label22 = NewLabel() : Label23 = NewLabel()
        Label24 = NewLabel() : Label25 = NewLabel() : Label26 = NewLabel() : Label27 = NewLabel() : Label32 = NewLabel() : Label33 = NewLabel() : Label34 = NewLabel() : Label35 = NewLabel() : Label36 = NewLabel()
        Label37 = NewLabel() : Label38 = NewLabel() : Label39 = NewLabel() : Label41 = NewLabel() : Label43 = NewLabel() : Label44 = NewLabel() : Label45 = NewLabel() : Label46 = NewLabel() : Label47 = NewLabel()
        Label48 = NewLabel() : Label49 = NewLabel() : Label52 = NewLabel() : Label54 = NewLabel() : Label55 = NewLabel() : Label56 = NewLabel() : Label57 = NewLabel() : Label58 = NewLabel() : Label59 = NewLabel()
        Label61 = NewLabel() : Label62 = NewLabel() : Label63 = NewLabel() : Label64 = NewLabel() : Label65 = NewLabel() : Label66 = NewLabel() : Label67 = NewLabel() : Label68 = NewLabel() : Label69 = NewLabel()
        Label70 = NewLabel() : Label71 = NewLabel() : Label72 = NewLabel() : Label73 = NewLabel() : Label75 = NewLabel() : Label79 = NewLabel() : Label95 = NewLabel() : Label115 = NewLabel()
        Dim boxes(64) As System.Windows.Forms.CheckBox
        For i As Integer = 0 To 64
            boxes(i) = New System.Windows.Forms.CheckBox With {.Text = CStr(i + 1), .AutoSize = True, .Enabled = False}
        Next
        CheckBox1 = boxes(0) : CheckBox2 = boxes(1) : CheckBox3 = boxes(2) : CheckBox4 = boxes(3) : CheckBox5 = boxes(4) : CheckBox6 = boxes(5) : CheckBox7 = boxes(6) : CheckBox8 = boxes(7)
        CheckBox9 = boxes(8) : CheckBox10 = boxes(9) : CheckBox11 = boxes(10) : CheckBox12 = boxes(11) : CheckBox13 = boxes(12) : CheckBox14 = boxes(13) : CheckBox15 = boxes(14) : CheckBox16 = boxes(15)
        CheckBox17 = boxes(16) : CheckBox18 = boxes(17) : CheckBox19 = boxes(18) : CheckBox20 = boxes(19) : CheckBox21 = boxes(20) : CheckBox22 = boxes(21) : CheckBox23 = boxes(22) : CheckBox24 = boxes(23)
        CheckBox25 = boxes(24) : CheckBox26 = boxes(25) : CheckBox27 = boxes(26) : CheckBox28 = boxes(27) : CheckBox29 = boxes(28) : CheckBox30 = boxes(29) : CheckBox31 = boxes(30) : CheckBox32 = boxes(31)
        CheckBox33 = boxes(32) : CheckBox34 = boxes(33) : CheckBox35 = boxes(34) : CheckBox36 = boxes(35) : CheckBox37 = boxes(36) : CheckBox38 = boxes(37) : CheckBox39 = boxes(38) : CheckBox40 = boxes(39)
        CheckBox41 = boxes(40) : CheckBox42 = boxes(41) : CheckBox43 = boxes(42) : CheckBox44 = boxes(43) : CheckBox45 = boxes(44) : CheckBox46 = boxes(45) : CheckBox47 = boxes(46) : CheckBox48 = boxes(47)
        CheckBox49 = boxes(48) : CheckBox50 = boxes(49) : CheckBox51 = boxes(50) : CheckBox52 = boxes(51) : CheckBox53 = boxes(52) : CheckBox54 = boxes(53) : CheckBox55 = boxes(54) : CheckBox56 = boxes(55)
        CheckBox57 = boxes(56) : CheckBox58 = boxes(57) : CheckBox59 = boxes(58) : CheckBox60 = boxes(59) : CheckBox61 = boxes(60) : CheckBox62 = boxes(61) : CheckBox63 = boxes(62) : CheckBox64 = boxes(63)
        CheckBox65 = boxes(64)
        Me.CheckBox66 = New System.Windows.Forms.CheckBox With {.AutoSize = True}
        Me.CheckBox67 = New System.Windows.Forms.CheckBox With {.AutoSize = True}
        Dim nums(11) As System.Windows.Forms.NumericUpDown
        For i As Integer = 0 To 11
            nums(i) = New System.Windows.Forms.NumericUpDown With {.Maximum = 5000, .Width = 70}
        Next
        nums(11).Minimum = -40
        NumericUpDown1 = nums(0) : NumericUpDown2 = nums(1) : NumericUpDown3 = nums(2) : NumericUpDown4 = nums(3) : NumericUpDown5 = nums(4) : NumericUpDown6 = nums(5)
        NumericUpDown7 = nums(6) : NumericUpDown8 = nums(7) : NumericUpDown9 = nums(8) : NumericUpDown10 = nums(9) : NumericUpDown11 = nums(10) : NumericUpDown12 = nums(11)
        Me.ComboBox4 = New System.Windows.Forms.ComboBox With {.Visible = False}
        Me.ComboBox4.Items.AddRange(New Object() {"0", "1"})
        Me.PictureBoxFanState = New System.Windows.Forms.PictureBox With {.Size = New System.Drawing.Size(16, 16), .SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage}
        Me.PictureBoxfanErr = New System.Windows.Forms.PictureBox With {.Size = New System.Drawing.Size(16, 16), .SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage}
        Me.Panel2 = New System.Windows.Forms.FlowLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Fill, .AutoScroll = True}
        Me.Panel3 = New System.Windows.Forms.FlowLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Fill, .AutoScroll = True}
        Me.Label1.BackColor = System.Drawing.Color.Orange : Me.Label1.Text = "    "
        Me.Label3.BackColor = System.Drawing.Color.Red : Me.Label3.Text = "    "

        Me.GroupBox4 = NewGroup(Panel2, 1100, 280, Label1, Label2, Label3, Label5)
        Me.GroupBox7 = NewGroup(Panel3, 1100, 200)
        Me.GroupBox8 = NewGroup(Nothing, 1100, 130, Label32, Label33, Label38, Label35, Label34, Label39, Label36, Label43, Label37, Label41, Nothing,
                                Label44, Label57, Label48, Label45, Label56, Label49, Label46, Label52, Label47, Label55, Nothing,
                                Label61, NumericUpDown9, CheckBox66, NumericUpDown11, Label62, NumericUpDown10, CheckBox67, NumericUpDown12)
        Me.GroupBox2 = NewGroup(Nothing, 1100, 160, Label63, PictureBoxFanState, Label64, PictureBoxfanErr, Label65, Label115, Label67, Label8, Label6, Nothing,
                                Label68, Label75, Label69, Label66, Label70, Label59, Label71, Label58, Label72, Label54, Nothing,
                                Label73, Label95, Label22, Label21, Label23, Label79, Label24, Label26, Label25, Label27)
        Dim boxGroup = NewGroup(Nothing, 1100, 110, boxes)
        Dim hidden As New System.Windows.Forms.Panel With {.Visible = False}
        hidden.Controls.AddRange(New System.Windows.Forms.Control() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8, ComboBox4})
        Dim root As New System.Windows.Forms.FlowLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Fill, .FlowDirection = System.Windows.Forms.FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
        root.Controls.AddRange(New System.Windows.Forms.Control() {GroupBox4, GroupBox7, GroupBox8, GroupBox2, boxGroup, hidden})
        Me.Controls.Add(root)
        Me.ClientSize = New System.Drawing.Size(1140, 760)
        Me.Name = "Frm_BMUDetail"
    End Sub

    Private Function NewLabel() As System.Windows.Forms.Label
        Return New System.Windows.Forms.Label With {.AutoSize = True, .Text = "---", .Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)}
    End Function

    ''' <summary>一个 GroupBox：内容为 fill（可为 Nothing），其余控件依次排在顶部的流式面板里，Nothing 表示换行。</summary>
    Private Function NewGroup(ByVal fill As System.Windows.Forms.Control, ByVal w As Integer, ByVal h As Integer, ByVal ParamArray items() As System.Windows.Forms.Control) As System.Windows.Forms.GroupBox
        Dim g As New System.Windows.Forms.GroupBox With {.Size = New System.Drawing.Size(w, h)}
        If fill IsNot Nothing Then g.Controls.Add(fill)
        If items.Length > 0 Then
            Dim f As New System.Windows.Forms.FlowLayoutPanel With {.Dock = If(fill Is Nothing, System.Windows.Forms.DockStyle.Fill, System.Windows.Forms.DockStyle.Top), .AutoSize = fill IsNot Nothing}
            For Each c In items
                If c Is Nothing Then
                    If f.Controls.Count > 0 Then f.SetFlowBreak(f.Controls(f.Controls.Count - 1), True)
                Else
                    f.Controls.Add(c)
                End If
            Next
            g.Controls.Add(f)
        End If
        Return g
    End Function
End Class
