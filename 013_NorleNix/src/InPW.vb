''' <summary>
''' 密码输入框：输入的密码与 SoftPassword/SuperPassword 及 OperatePW 比较，设置 OperatePower，
''' 密码正确时以 DialogResult.OK 关闭。OperatePower: 0 未输入密码，2 密码错误，1 厂家，3 工程师，4/5 技术员。
''' </summary>
Namespace Dialogs
Public Class InPW
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents ButtonOK As New Button
    Friend WithEvents ButtonCancel As New Button
    Friend Label1 As New Label

    Private Shared ReadOnly Text_C() As String = {"请输入密码", "密码:", "确定", "取消", "密码错误"}
    Private Shared ReadOnly Text_TW() As String = {"請輸入密碼", "密碼:", "確定", "取消", "密碼錯誤"}
    Private Shared ReadOnly Text_E() As String = {"Enter password", "Password:", "OK", "Cancel", "Wrong password"}

    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(260, 100)
        Label1.SetBounds(12, 18, 70, 20)
        TextBox1.SetBounds(85, 15, 160, 20)
        TextBox1.PasswordChar = "*"c
        ButtonOK.SetBounds(85, 60, 75, 25)
        ButtonCancel.SetBounds(170, 60, 75, 25)
        ' Only Cancel closes the dialog by itself; ButtonOK has no DialogResult, so its click
        ' handler decides whether the form closes.
        ButtonCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, TextBox1, ButtonOK, ButtonCancel})
        AcceptButton = ButtonOK
        CancelButton = ButtonCancel
    End Sub

    ''' <summary>
    ''' The three text tables share indexes (0 title, 1 label, 2 OK, 3 Cancel, 4 error), so a new
    ''' string must be added at the same index in all three.
    ''' </summary>
    Private Function GetText(ByVal i As Integer) As String
        Return SharedFun.GetLanString(i, Text_C, Text_TW, Text_E)
    End Function

    Private Sub InPW_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Text = GetText(0)
        Label1.Text = GetText(1)
        ButtonOK.Text = GetText(2)
        ButtonCancel.Text = GetText(3)
        TextBox1.Text = ""
        TextBox1.Select()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click
        Dim pw As String = TextBox1.Text
        ' An empty entry is treated as a wrong password.
        If pw = "" Then
            Common.OperatePower = 2
        ElseIf Val(pw) = Common.SoftPassword Or Val(pw) = Common.SuperPassword Then
            Common.OperatePower = 1
        ElseIf pw = Common.OperatePW(1, 0) Then
            Common.OperatePower = 3
        ElseIf pw = Common.OperatePW(0, 0) Then
            Common.OperatePower = 4
        ElseIf pw = Common.OperatePW(0, 1) Then
            Common.OperatePower = 5
        Else
            Common.OperatePower = 2
        End If
        ' After a wrong password the dialog stays open with the box cleared for another try.
        If Common.OperatePower = 2 Then
            MsgBox(GetText(4), MsgBoxStyle.Exclamation, Text)
            TextBox1.Text = ""
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

End Class
End Namespace
