' Keeps five editor controls in step with the first five entries of the shared
' BigConfig_2400.ConfigList. Loading sets the captions through Linguister and then reads the
' stored values. Becoming enabled or disabled, or becoming visible, either refreshes the editors
' or writes them back, as the shared ReadValueFlag decides. Closing always writes back. Read and
' write errors show a message box instead of propagating.
Imports NorleNix.Common

Public Class Frm_Battery

    ''' <summary>
    ''' This fires on every change of Enabled, whether the form is being enabled or disabled, so the
    ''' same ReadValueFlag choice applies both ways.
    ''' </summary>
    Private Sub Frm_Battery_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadValueFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Writing on close means edits made since the last sync still reach ConfigList when no other
    ''' event wrote them.
    ''' </summary>
    Private Sub Frm_Battery_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set before values so the editors show the chosen language from the first
    ''' display.
    ''' </summary>
    Private Sub Frm_Battery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Entry i of ConfigList feeds EditConfig_(i+1). The list needs at least five entries; if one
    ''' fails, the editors before it have already been updated.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_2400.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_2400.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_2400.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_2400.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_2400.ConfigList(4).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' If one entry fails, the entries before it keep their new values.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2400.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_2400.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_2400.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_2400.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_2400.ConfigList(4).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Any language other than the two Chinese options gets English captions.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox7.Text = "电池堆管理"
            EditConfig_1.CName = "最少并机电池簇数"
            EditConfig_2.CName = "电池簇压差阈值"
            EditConfig_3.CName = "电池簇电流差阈值"
            EditConfig_4.CName = "充电状态电流阈值"
            EditConfig_5.CName = "放电状态电流阈值"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox7.Text = "電池堆管理"
            EditConfig_1.CName = "最少並機電池簇數"
            EditConfig_2.CName = "電池簇壓差閾值"
            EditConfig_3.CName = "電池簇電流差閾值"
            EditConfig_4.CName = "充電狀態電流閾值"
            EditConfig_5.CName = "放電狀態電流閾值"
        Else
            GroupBox7.Text = "Battery Stack Management"
            EditConfig_1.CName = "Min. Parallel Cluster"
            EditConfig_2.CName = "Volt. Diff. of Cluster"
            EditConfig_3.CName = "Cur. Diff. of Cluster"
            EditConfig_4.CName = "Charging Current."
            EditConfig_5.CName = "Discharging Current"
        End If
    End Sub

    ''' <summary>
    ''' This acts only when the form becomes visible; hiding it neither reads nor writes.
    ''' </summary>
    Private Sub Frm_Battery_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
