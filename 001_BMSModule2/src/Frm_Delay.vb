' Edits delay settings held in BigConfig_2000.ConfigList by copying entries into EditConfig
' controls and back. On load, the labels are set and then the values are read. When the form's
' enabled state changes, or when it becomes visible, Common.ReadValueFlag decides the direction:
' True reads, False writes. Closing the form always writes.
Imports NorleNix
Public Class Frm_Delay

    ''' <summary>
    ''' This runs on both enabling and disabling, so each toggle moves values in whichever direction
    ''' the shared flag currently selects.
    ''' </summary>
    Private Sub Frm_Delay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Common.ReadValueFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub


    ''' <summary>
    ''' Writing on close pushes control edits into ConfigList even when no other event triggers a
    ''' write.
    ''' </summary>
    Private Sub Frm_Delay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Delay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' The mapping is by position: ConfigList(0) goes to EditConfig_1, up to ConfigList(3) to
    ''' EditConfig_4. An exception, such as a list with fewer than four entries, stops copying there
    ''' and leaves earlier assignments in place.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_2000.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_2000.ConfigList(3).IndataValue
        Catch ex As Exception
            MsgBox(MyBase.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' This reverses ReadValue, with the same index mapping and the same partial-copy behaviour on
    ''' failure.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_2000.ConfigList(3).IndataValue = EditConfig_4.CValue

        Catch ex As Exception
            MsgBox(MyBase.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Any Language value other than the two Chinese options uses the English labels.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "交流电延时"
            EditConfig_1.CName = "S1电压正常延时"
            EditConfig_2.CName = "S1电压异常延时"
            EditConfig_3.CName = "S2电压正常延时"
            EditConfig_4.CName = "S2电压异常延时"
            EditConfig_5.CName = "S3电压正常延时"
            EditConfig_6.CName = "S3电压异常延时"

        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "交流電延時"
            EditConfig_1.CName = "S1電壓正常延時"
            EditConfig_2.CName = "S1電壓异常延時"
            EditConfig_3.CName = "S2電壓正常延時"
            EditConfig_4.CName = "S2電壓异常延時"
            EditConfig_5.CName = "S3電壓正常延時"
            EditConfig_6.CName = "S3電壓异常延時"
        Else
            GroupBox1.Text = "AC Delay"
            EditConfig_1.CName = "S1 Available Delay"
            EditConfig_2.CName = "S1 UnavailableDelay"
            EditConfig_3.CName = "S2 Available Delay"
            EditConfig_4.CName = "S2 UnavailableDelay"
            EditConfig_5.CName = "S3 Available Delay"
            EditConfig_6.CName = "S3 UnavailableDelay"
        End If
    End Sub


    Private Sub Frm_Delay_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Hiding the form does nothing here.
        If Visible Then
            If Common.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If


    End Sub

End Class
