<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ' 校准页：每行一个说明、一个数值框、一个“设置”按钮，按组排列（设计器外的行说明与语言无关）。
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1 = New GroupBox : Me.GroupBox2 = New GroupBox : Me.GroupBox3 = New GroupBox : Me.GroupBox4 = New GroupBox : Me.GroupBox5 = New GroupBox : Me.GroupBox7 = New GroupBox
        Me.NumericUpDown1 = New NumericUpDown : Me.NumericUpDown2 = New NumericUpDown : Me.NumericUpDown3 = New NumericUpDown : Me.NumericUpDown4 = New NumericUpDown : Me.NumericUpDown5 = New NumericUpDown : Me.NumericUpDown6 = New NumericUpDown
        Me.NumericUpDown7 = New NumericUpDown : Me.NumericUpDown8 = New NumericUpDown : Me.NumericUpDown9 = New NumericUpDown : Me.NumericUpDown10 = New NumericUpDown : Me.NumericUpDown11 = New NumericUpDown : Me.NumericUpDown12 = New NumericUpDown
        Me.NumericUpDown13 = New NumericUpDown : Me.NumericUpDown14 = New NumericUpDown : Me.NumericUpDown15 = New NumericUpDown : Me.NumericUpDown16 = New NumericUpDown : Me.NumericUpDown17 = New NumericUpDown : Me.NumericUpDown18 = New NumericUpDown
        Me.Button1 = New Button : Me.Button2 = New Button : Me.Button3 = New Button : Me.Button4 = New Button : Me.Button5 = New Button : Me.Button6 = New Button : Me.Button7 = New Button : Me.Button8 = New Button : Me.Button9 = New Button : Me.Button10 = New Button
        Me.Button11 = New Button : Me.Button12 = New Button : Me.Button13 = New Button : Me.Button14 = New Button : Me.Button15 = New Button : Me.Button16 = New Button : Me.Button17 = New Button : Me.Button18 = New Button : Me.Button19 = New Button : Me.Button20 = New Button
        Me.Button21 = New Button : Me.Button22 = New Button : Me.Button23 = New Button : Me.Button24 = New Button : Me.Button25 = New Button : Me.Button26 = New Button : Me.Button30 = New Button : Me.Button50 = New Button
        Me.Label38 = New Label : Me.Label49 = New Label : Me.LblC_11 = New Label
        Me.DateTimePicker1 = New DateTimePicker
        Me.SuspendLayout()

        Me.GroupBox1.SetBounds(5, 5, 790, 520)
        Me.GroupBox2.SetBounds(10, 20, 380, 250)
        Me.GroupBox3.SetBounds(400, 20, 380, 250)
        Me.GroupBox4.SetBounds(10, 275, 380, 200)
        Me.GroupBox5.SetBounds(400, 275, 380, 95)
        Me.GroupBox7.SetBounds(400, 375, 380, 100)
        Me.GroupBox1.Controls.AddRange(New Control() {Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5, Me.GroupBox7, Me.Button50})
        Me.Button50.SetBounds(10, 482, 200, 28)

        AddRows(Me.GroupBox2, New String() {"U12", "U23", "U31", "U1", "U2", "U3"}, New NumericUpDown() {Me.NumericUpDown4, Me.NumericUpDown5, Me.NumericUpDown6, Me.NumericUpDown1, Me.NumericUpDown2, Me.NumericUpDown3}, New Button() {Me.Button4, Me.Button5, Me.Button6, Me.Button1, Me.Button2, Me.Button3}, 0, 1000)
        AddRows(Me.GroupBox3, New String() {"U12", "U23", "U31", "U1", "U2", "U3"}, New NumericUpDown() {Me.NumericUpDown10, Me.NumericUpDown9, Me.NumericUpDown8, Me.NumericUpDown7, Me.NumericUpDown12, Me.NumericUpDown11}, New Button() {Me.Button13, Me.Button12, Me.Button10, Me.Button16, Me.Button15, Me.Button14}, 0, 1000)
        AddRows(Me.GroupBox4, New String() {"IA", "IB", "IC", "IN"}, New NumericUpDown() {Me.NumericUpDown13, Me.NumericUpDown18, Me.NumericUpDown17, Me.NumericUpDown16}, New Button() {Me.Button24, Me.Button23, Me.Button22, Me.Button21}, 1, 6000)
        AddRows(Me.GroupBox5, New String() {""}, New NumericUpDown() {Me.NumericUpDown14}, New Button() {Me.Button30}, 1, 100)
        AddRows(Me.GroupBox7, New String() {"", ""}, New NumericUpDown() {Me.NumericUpDown15, Nothing}, New Button() {Me.Button25, Me.Button26}, 1, 25)
        Me.Label38.SetBounds(10, 22, 60, 20) : Me.GroupBox5.Controls.Add(Me.Label38)
        Me.Label49.SetBounds(10, 22, 60, 20) : Me.GroupBox7.Controls.Add(Me.Label49)
        Me.LblC_11.SetBounds(10, 52, 60, 20) : Me.GroupBox7.Controls.Add(Me.LblC_11)
        Me.DateTimePicker1.Format = DateTimePickerFormat.Short
        Me.DateTimePicker1.SetBounds(75, 50, 120, 20) : Me.GroupBox7.Controls.Add(Me.DateTimePicker1)
        '一键设置、恢复默认
        Me.Button11.SetBounds(75, 200, 100, 28) : Me.Button8.SetBounds(185, 200, 100, 28) : Me.GroupBox2.Controls.AddRange(New Control() {Me.Button11, Me.Button8})
        Me.Button7.SetBounds(75, 200, 100, 28) : Me.Button9.SetBounds(185, 200, 100, 28) : Me.GroupBox3.Controls.AddRange(New Control() {Me.Button7, Me.Button9})
        Me.Button17.SetBounds(75, 150, 100, 28) : Me.Button18.SetBounds(185, 150, 100, 28) : Me.GroupBox4.Controls.AddRange(New Control() {Me.Button17, Me.Button18})
        Me.Button19.SetBounds(75, 55, 100, 28) : Me.Button20.SetBounds(185, 55, 100, 28) : Me.GroupBox5.Controls.AddRange(New Control() {Me.Button19, Me.Button20})

        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 530)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_Adjust"
        Me.ResumeLayout(False)
    End Sub

    Private Sub AddRows(ByVal Box As GroupBox, ByVal Caption() As String, ByVal Nud() As NumericUpDown, ByVal Btn() As Button, ByVal Decimals As Integer, ByVal Max As Decimal)
        For i = 0 To Btn.Length - 1
            If Caption(i) <> "" Then Box.Controls.Add(New Label With {.Text = Caption(i), .Bounds = New Rectangle(10, 22 + 30 * i, 60, 20)})
            If Nud(i) IsNot Nothing Then
                Nud(i).SetBounds(75, 20 + 30 * i, 120, 20)
                Nud(i).DecimalPlaces = Decimals
                Nud(i).Maximum = Max
                Box.Controls.Add(Nud(i))
            End If
            Btn(i).SetBounds(205, 18 + 30 * i, 80, 25)
            Box.Controls.Add(Btn(i))
        Next
    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents Button50 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents LblC_11 As Label
End Class
