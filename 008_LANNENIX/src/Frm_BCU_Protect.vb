Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    Private Sub Frm_BCU_Protect_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Enabled changing either way triggers a transfer, and the direction comes from the shared
        ' NorleNix.Common.ReadValueFlag, not from the new Enabled state. Callers must set the flag
        ' before toggling Enabled, or a disable could read from the device and an enable could
        ' write to it.
        If NorleNix.Common.ReadValueFlag = True Then ReadValue() Else WriteValue()
    End Sub

    Private Sub Frm_BCU_Protect_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Values are written on every close, whichever way the form is closed, so edits left in
        ' the fields are sent out.
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Localized captions are applied first and device values are read last, after SetInitVal.
    ''' </summary>
    Private Sub Frm_BCU_Protect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call SetInitVal()
        Call ReadValue()
    End Sub

End Class
