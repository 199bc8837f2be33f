' Sends individual settings from this form to the device by queuing one write at a time through
' the shared ComCmd.WriteJZData field and the JZDataBuf array. Each button handler calls
' ShowPassWordInPutAdjust and then acts only when WriteJZData is zero. It fills JZDataBuf first
' and stores the target address in WriteJZData last. The numeric handlers split a value into two
' 16-bit words for Addr_Monitor offsets, while the combo handlers send the selected index as one
' word at an Addr_Config_3400 offset. While WriteJZData is nonzero, a click does nothing.
Imports NorleNix.Common

Partial Public Class Frm_DateTime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three numeric inputs are sent as two-word values by Button9, Button14 and Button13.
    ''' </summary>
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The combo boxes' SelectedIndex values are sent as the raw register value, so the order of
    ''' the list items decides what the device receives.
    ''' </summary>
    Friend WithEvents ComboBox1 As UserControl.MyCombobox_
    Friend WithEvents ComboBox3 As UserControl.MyCombobox_
    Friend WithEvents ComboBox4 As UserControl.MyCombobox_
    Friend WithEvents ComboBox2 As UserControl.MyCombobox_
    Friend WithEvents ComboBox5 As UserControl.MyCombobox_
    Friend WithEvents ComboBox8 As UserControl.MyCombobox_
    Friend WithEvents ComboBox6 As UserControl.MyCombobox_
    Friend WithEvents ComboBox7 As UserControl.MyCombobox_

    ''' <summary>
    ''' Sends NumericUpDown14 to Addr_Monitor + 135 as a low word and a high word.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ShowPassWordInPutAdjust()
        ' A nonzero WriteJZData means an earlier write is still queued, so this click is ignored
        ' instead of overwriting JZDataBuf.
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(1)
            ' The low 16 bits go in element 0 and the rest in element 1. For example, 70000 gives
            ' 70000 And 65535 = 4464 and 70000 >> 16 = 1, since 1 × 65536 + 4464 = 70000.
            JZDataBuf(0) = CLng(NumericUpDown14.Value) And 65535
            JZDataBuf(1) = CLng(NumericUpDown14.Value) >> 16
            ' The address is set only after both buffer elements are filled, so a queued write
            ' never sees a half-built buffer.
            ComCmd.WriteJZData = Addr_Monitor + 135
        End If
    End Sub
    ''' <summary>
    ''' This is the same two-word split as Button9, for NumericUpDown18 at offset 151.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(1)
            JZDataBuf(0) = CLng(NumericUpDown18.Value) And 65535
            JZDataBuf(1) = CLng(NumericUpDown18.Value) >> 16
            ComCmd.WriteJZData = Addr_Monitor + 151
        End If
    End Sub
    ''' <summary>
    ''' This is the same two-word split for NumericUpDown17 at offset 153, two above Button14's
    ''' target.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(1)
            JZDataBuf(0) = CLng(NumericUpDown17.Value) And 65535
            JZDataBuf(1) = CLng(NumericUpDown17.Value) >> 16
            ComCmd.WriteJZData = Addr_Monitor + 153
        End If
    End Sub

    ''' <summary>
    ''' Each combo has its own Addr_Config_3400 offset: ComboBox3 5, ComboBox1 6, ComboBox5 7,
    ''' ComboBox2 8, ComboBox4 9, ComboBox7 10, ComboBox6 12, ComboBox8 13. Offset 11 is not written
    ''' here.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ShowPassWordInPutAdjust()
        ' A SelectedIndex of -1 means nothing is selected, so the handler returns before JZDataBuf
        ' or WriteJZData is touched.
        If (ComboBox3).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ' ReDim to a single element makes the queued write one word long, unlike the two-word
            ' numeric writes.
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox3).SelectedIndex
            ComCmd.WriteJZData = Addr_Config_3400 + 5
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ShowPassWordInPutAdjust()
        If (ComboBox1).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox1).SelectedIndex
            ComCmd.WriteJZData = Addr_Config_3400 + 6
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Here the selection is checked before ShowPassWordInPutAdjust, so with nothing selected
        ' that call is skipped entirely.
        If (ComboBox2).SelectedIndex < 0 Then
            Exit Sub
        End If
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox2).SelectedIndex
            ComCmd.WriteJZData = Addr_Config_3400 + 8
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ShowPassWordInPutAdjust()
        If (ComboBox4).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox4).SelectedIndex
            ComCmd.WriteJZData = Addr_Config_3400 + 9
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowPassWordInPutAdjust()
        If (ComboBox5).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox5).SelectedIndex
            If JZDataBuf(0) >= 0 Then
                ComCmd.WriteJZData = Addr_Config_3400 + 7
            End If
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ShowPassWordInPutAdjust()
        If (ComboBox6).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox6).SelectedIndex
            If JZDataBuf(0) >= 0 Then
                ComCmd.WriteJZData = Addr_Config_3400 + 12
            End If
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ShowPassWordInPutAdjust()
        If (ComboBox7).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox7).SelectedIndex
            If JZDataBuf(0) >= 0 Then
                ComCmd.WriteJZData = Addr_Config_3400 + 10
            End If
        End If
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ShowPassWordInPutAdjust()
        If (ComboBox8).SelectedIndex < 0 Then
            Exit Sub
        End If
        If ComCmd.WriteJZData = 0 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (ComboBox8).SelectedIndex
            If JZDataBuf(0) >= 0 Then
                ComCmd.WriteJZData = Addr_Config_3400 + 13
            End If
        End If
    End Sub

End Class
