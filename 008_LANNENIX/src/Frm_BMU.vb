Imports NorleNix.Common

''' <summary>
''' BMU settings, block 2100: word 0 BMU count, 1 same model (list index: 0 no, 1 yes), 2 connector
''' temperature enable (1 on), then per BMU k (1-32) word 1+2k its cells (num(2k-1)) and word 2+2k
''' its temperatures (num(2k)). Read on Load and on the ReadValueFlag toggle, written back on the
''' toggle and on close, like Frm_BCU_Protect.
''' </summary>
Partial Public Class Frm_BMU
    Private Shared ReadOnly Text_C() As String = {"否", "是", "BMU个数", "BMU是否同型号", "BMU连接器温度使能", "单体电压个数", "温度个数"}
    Private Shared ReadOnly Text_TW() As String = {"否", "是", "BMU個數", "BMU是否同型號", "BMU連接器溫度使能", "單體電壓個數", "溫度個數"}
    Private Shared ReadOnly Text_E() As String = {"No", "Yes", "BMU Count", "Same BMU Model", "BMU Connector Temp. Enable", "Cell Count", "Temp. Count"}

    Private Function T(ByVal i As Integer) As String
        Return GetDisplayStr(Text_C, Text_TW, Text_E, i)
    End Function

    ''' <summary>num1 .. num64 in order, found once on Load.</summary>
    Private Nums() As NumericUpDown

    Private Sub Frm_BMU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nums = Enumerable.Range(1, 64).Select(Function(i) CType(Controls.Find("num" & i, True)(0), NumericUpDown)).ToArray()
        ComboBox1.Items.AddRange({T(0), T(1)})
        EditConfig_1.CName = T(2)
        Label2.Text = T(3)
        CheckBox1.Text = T(4)
        Label36.Text = T(5) : Label38.Text = T(5)
        Label37.Text = T(6) : Label39.Text = T(6)
        ReadValue()
        AddHandler EditConfig_1.CValueChange, AddressOf ShowRows
    End Sub

    Private Sub Frm_BMU_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadValueFlag Then ReadValue() Else WriteValue()
    End Sub

    Private Sub Frm_BMU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Dim n() As NumericUpDown = Nums
        With BigConfig_2100
            EditConfig_1.CValue = .ConfigList(0).IndataValue
            ComboBox1.SelectedIndex = .ConfigList(1).IndataValue
            CheckBox1.Checked = (.ConfigList(2).IndataValue = 1)
            For i As Integer = 0 To 63
                n(i).Value = Math.Min(Math.Max(.ConfigList(3 + i).IndataValue, n(i).Minimum), n(i).Maximum)
            Next
        End With
        ShowRows()
    End Sub

    Private Sub WriteValue()
        Dim n() As NumericUpDown = Nums
        With BigConfig_2100
            .ConfigList(0).IndataValue = EditConfig_1.CValue
            .ConfigList(1).IndataValue = Math.Max(ComboBox1.SelectedIndex, 0)
            .ConfigList(2).IndataValue = If(CheckBox1.Checked, 1, 0)
            For i As Integer = 0 To 63 ' a box still showing what ReadValue put there was left alone: its register keeps its value
                If n(i).Value <> Math.Min(Math.Max(.ConfigList(3 + i).IndataValue, n(i).Minimum), n(i).Maximum) Then .ConfigList(3 + i).IndataValue = n(i).Value
            Next
        End With
    End Sub

    ''' <summary>The rows of BMU 1 .. BMU count are shown.</summary>
    Private Sub ShowRows()
        Dim n() As NumericUpDown = Nums
        For k As Integer = 1 To 32
            n(2 * k - 1).Parent.Visible = (k <= EditConfig_1.CValue)
        Next
    End Sub
End Class
