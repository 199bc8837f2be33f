' Binds an AC frequency settings form to seven entries of Define_880.BigConfig_2000.ConfigList.
' ReadValue copies entries 21–24 and 26–28 into the editors and checkboxes, and WriteValue copies
' them back. On enable, disable or becoming visible, ReadValueFlag decides which of the two runs;
' loading always reads and closing always writes. Each checkbox enables its panel, and every limit
' editor shows its percentage next to the frequency that percentage gives against the rated value
' in EditConfig_7.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_GenAC_Frequency
    ''' <summary>
    ''' Fires on both enabling and disabling, so with ReadValueFlag false every toggle writes the
    ''' current editor values back into the shared list.
    ''' </summary>
    Private Sub Frm_Gen2_Frequency_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Gen2_Frequency_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Gen2_Frequency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ' Loading always reads, whatever ReadValueFlag holds.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The rated value is read first so that, if setting CValue raises CValueChange, the
            ' limit handlers below format their hertz figures against the new rating rather than
            ' the old one.
            EditConfig_7.CValue = Define_880.BigConfig_2000.ConfigList(21).IndataValue
            ' Only a stored 1 counts as checked and any other number clears the box; a change of
            ' Checked raises CheckedChanged, which also sets the matching panel's Enabled.
            CheckBox1.Checked = IIf(Define_880.BigConfig_2000.ConfigList(22).IndataValue = 1, True, False)
            EditConfig_1.CValue = Define_880.BigConfig_2000.ConfigList(23).IndataValue
            EditConfig_2.CValue = Define_880.BigConfig_2000.ConfigList(24).IndataValue
            CheckBox2.Checked = IIf(Define_880.BigConfig_2000.ConfigList(26).IndataValue = 1, True, False)
            EditConfig_4.CValue = Define_880.BigConfig_2000.ConfigList(27).IndataValue
            EditConfig_5.CValue = Define_880.BigConfig_2000.ConfigList(28).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_880.BigConfig_2000.ConfigList(21).IndataValue = EditConfig_7.CValue
            ' Checkbox state is stored as 1 or 0, the form ReadValue expects back.
            Define_880.BigConfig_2000.ConfigList(22).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            Define_880.BigConfig_2000.ConfigList(23).IndataValue = EditConfig_1.CValue
            Define_880.BigConfig_2000.ConfigList(24).IndataValue = EditConfig_2.CValue
            Define_880.BigConfig_2000.ConfigList(26).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            Define_880.BigConfig_2000.ConfigList(27).IndataValue = EditConfig_4.CValue
            Define_880.BigConfig_2000.ConfigList(28).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel does not stop WriteValue from saving the limit editors' values.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' The frequency is the limit percentage times the rated value divided by 1000. For
        ' example, a rating of 500 and a limit of 110 give 110*500/10/100 = 55, shown as
        ' "110%(55Hz)". The format keeps at most one decimal.
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format((EditConfig_1.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & Format((EditConfig_2.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & Format((EditConfig_4.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format((EditConfig_5.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        ' A new rating changes every limit's hertz figure, so all four views are rebuilt here, not
        ' only in their own handlers.
        EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format((EditConfig_1.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & Format((EditConfig_2.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & Format((EditConfig_4.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format((EditConfig_5.CValue * EditConfig_7.CValue) / 10 / 100, "0.#") & "Hz)"
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls back to the English captions.
        If Language = _Language.简体中文 Then

            Me.GroupBox1.Text = "交流电频率"
            Me.EditConfig_7.CName = "额定频率"
            Me.CheckBox1.Text = "过频设置"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "返回值"
            Me.CheckBox2.Text = "欠频设置"
            Me.EditConfig_4.CName = "设置值"
            Me.EditConfig_5.CName = "返回值"
        ElseIf Language = _Language.繁体中文 Then

            Me.GroupBox1.Text = "交流電頻率"
            Me.EditConfig_7.CName = "額定頻率"
            Me.CheckBox1.Text = "過頻設置"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "返回值"
            Me.CheckBox2.Text = "欠頻設置"
            Me.EditConfig_4.CName = "設置值"
            Me.EditConfig_5.CName = "返回值"

        Else

            Me.GroupBox1.Text = "AC Frequency"
            Me.EditConfig_7.CName = "Rated Frequency"
            Me.CheckBox1.Text = "Over Frequency Warn"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Return"
            Me.CheckBox2.Text = "Under Frequency Warn"
            Me.EditConfig_4.CName = "Set Value"
            Me.EditConfig_5.CName = "Return"

        End If

    End Sub

    Private Sub Frm_GenAC_Frequency_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only becoming visible acts; hiding the form neither reads nor writes.
        If Me.Visible = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
