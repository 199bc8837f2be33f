' Six channel buttons each pass their spin box and a zero-based index to Adjust_Temp. A restore
' handler refills the shared JZDataBuf with sixteen values of 1000 and then sets WriteJZData. The
' restore runs only when WriteJZData is zero and JZCSFlag is set, so it never overwrites a nonzero
' command.
Imports System.Math
Imports System.Convert
Imports NorleNix.Language
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Private Sub btn27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn27.Click
        ' The index is the button number minus one, so btn27 maps to 26; btn28 through btn32
        ' follow the same rule.
        Adjust_Temp(numUpDown27, 26)
    End Sub
    Private Sub btn28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn28.Click
        Adjust_Temp(numUpDown28, 27)
    End Sub
    Private Sub btn29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn29.Click
        Adjust_Temp(numUpDown29, 28)
    End Sub
    Private Sub btn30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30.Click
        Adjust_Temp(numUpDown30, 29)
    End Sub
    Private Sub btn31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn31.Click
        Adjust_Temp(numUpDown31, 30)
    End Sub
    Private Sub btn32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn32.Click
        Adjust_Temp(numUpDown32, 31)
    End Sub


    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        ' A nonzero WriteJZData leaves both the buffer and the command untouched.
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If NorleNix.Common.JZCSFlag = False Then Exit Sub

        ' ReDim without Preserve discards the old contents and leaves indexes 0 to 15, which is
        ' sixteen entries.
        ReDim JZDataBuf(15)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 1000
        JZDataBuf(4) = 1000
        JZDataBuf(5) = 1000
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        JZDataBuf(9) = 1000
        JZDataBuf(10) = 1000
        JZDataBuf(11) = 1000
        JZDataBuf(12) = 1000
        JZDataBuf(13) = 1000
        JZDataBuf(14) = 1000
        JZDataBuf(15) = 1000
        ' The command is set last, after every entry already holds 1000.
        NorleNix.Common.ComCmd.WriteJZData = &H2338
        Err.Clear()
    End Sub

End Class
