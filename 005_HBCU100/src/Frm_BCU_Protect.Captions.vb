' Labels a protection-settings form in the current UI language and, each time the form is shown,
' reads or writes its values depending on a shared flag. Linguister takes the protection item's
' key from the form's Tag and uses it for GroupBox3's title. It then captions three identical
' groups of alarm controls and fills their alarm type and action combo boxes from the
' ParaSet_HBCU200 arrays for that language. The visibility handler checks
' NorleNix.Common.ReadValueFlag when the form is shown, so callers set that flag before showing
' the form.
Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call this once per form instance. Items.AddRange appends, so a second call would list each
    ''' alarm type and action twice. The language is read from NorleNix.Common.Language at call
    ''' time, so a later language change does not relabel an open form.
    ''' </summary>
    Public Sub Linguister()
        Dim tag As String
        ' Every branch below compares the Tag against the same Chinese keys, whatever the display
        ' language. A Tag of Nothing becomes a Nothing string, matches no key and falls through to
        ' Case Else.
        tag = CType(Me.Tag, String)

        ' Simplified Chinese, traditional Chinese, and English for any other language value. The
        ' branches differ only in caption texts and combo box sources (_C, _TW, _E), not in which
        ' control plays which role.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then

            ' In the Chinese branches every listed key is shown unchanged, so the grouping of
            ' cases does not change the result. For example, a Tag of "SOC低" shows "SOC低", while
            ' an unlisted Tag shows the placeholder from Case Else.
            Select Case tag
                Case "总电压过高", "总电压过低"
                    GroupBox3.Text = tag
                Case "电芯压差过大", "电芯过压", "电芯欠压"
                    GroupBox3.Text = tag
                Case "充电温度过高", "充电温度过低", "放电温度过高", "放电温度过低", "最大充电电流超限", "最大放电电流超限", "温度差过大"
                    GroupBox3.Text = tag
                Case "温升过快"
                    GroupBox3.Text = tag
                Case "充电过流", "放电过流"
                    GroupBox3.Text = tag
                Case "SOC低"
                    GroupBox3.Text = tag
                Case "绝缘阻值低"
                    GroupBox3.Text = tag
                Case "环境温度过高", "连接器温度过高"
                    GroupBox3.Text = tag

                Case Else
                    GroupBox3.Text = "保护设置项名称"
            End Select


            ' Control numbering does not follow level order. Level 1 uses GroupBox7, Label1/2,
            ' ComboBox1/2 and EditConfig_4, 5, 6, 0. Level 2 uses GroupBox1, Label4/3, ComboBox4/3
            ' and EditConfig_3, 2, 1, 7. Level 3 uses GroupBox2, Label6/5, ComboBox6/5 and
            ' EditConfig_10, 9, 8, 11.
            GroupBox7.Text = "一级故障报警设置"

            Label1.Text = "报警类型"
            Label2.Text = "报警动作"
            ComboBox1.Items.AddRange(ParaSet_HBCU200.AlarmType_C)
            ComboBox2.Items.AddRange(ParaSet_HBCU200.AlarmAction_C)
            ' In each level the four EditConfig controls are captioned set value, action delay,
            ' return value and return delay, in that order.
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "动作延时值"
            EditConfig_6.CName = "返回值"
            EditConfig_0.CName = "返回延时值"


            GroupBox1.Text = "二级故障报警设置"

            Label4.Text = "报警类型"
            Label3.Text = "报警动作"
            ComboBox4.Items.AddRange(ParaSet_HBCU200.AlarmType_C)
            ComboBox3.Items.AddRange(ParaSet_HBCU200.AlarmAction_C)
            EditConfig_3.CName = "设置值"
            EditConfig_2.CName = "动作延时值"
            EditConfig_1.CName = "返回值"
            EditConfig_7.CName = "返回延时值"

            GroupBox2.Text = "三级故障报警设置"

            Label6.Text = "报警类型"
            Label5.Text = "报警动作"
            ComboBox6.Items.AddRange(ParaSet_HBCU200.AlarmType_C)
            ComboBox5.Items.AddRange(ParaSet_HBCU200.AlarmAction_C)
            EditConfig_10.CName = "设置值"
            EditConfig_9.CName = "动作延时值"
            EditConfig_8.CName = "返回值"
            EditConfig_11.CName = "返回延时值"

            ' EditConfig_12 belongs to none of the three levels and holds a single shared value.
            EditConfig_12.CName = "超限检测最小电流"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then

            ' Same as the simplified branch except that the combo boxes take the _TW arrays. The
            ' cases are split differently but still echo the Tag.
            Select Case tag
                Case "总电压过高", "总电压过低"
                    GroupBox3.Text = tag
                Case "电芯压差过大", "电芯过压", "电芯欠压"
                    GroupBox3.Text = tag
                Case "充电温度过高", "充电温度过低", "放电温度过高", "放电温度过低", "最大充电电流超限", "最大放电电流超限"
                    GroupBox3.Text = tag
                Case "温度差过大"
                    GroupBox3.Text = tag
                Case "温升过快"
                    GroupBox3.Text = tag
                Case "充电过流", "放电过流"
                    GroupBox3.Text = tag
                Case "SOC低"
                    GroupBox3.Text = tag
                Case "绝缘阻值低"
                    GroupBox3.Text = tag
                Case "环境温度过高", "连接器温度过高"
                    GroupBox3.Text = tag

                Case Else
                    GroupBox3.Text = "保护设置项名称"
            End Select

            GroupBox7.Text = "一级故障报警设置"

            Label1.Text = "报警类型"
            Label2.Text = "报警动作"
            ComboBox1.Items.AddRange(ParaSet_HBCU200.AlarmType_TW)
            ComboBox2.Items.AddRange(ParaSet_HBCU200.AlarmAction_TW)
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "动作延时值"
            EditConfig_6.CName = "返回值"
            EditConfig_0.CName = "返回延时值"


            GroupBox1.Text = "二级故障报警设置"

            Label4.Text = "报警类型"
            Label3.Text = "报警动作"
            ComboBox4.Items.AddRange(ParaSet_HBCU200.AlarmType_TW)
            ComboBox3.Items.AddRange(ParaSet_HBCU200.AlarmAction_TW)
            EditConfig_3.CName = "设置值"
            EditConfig_2.CName = "动作延时值"
            EditConfig_1.CName = "返回值"
            EditConfig_7.CName = "返回延时值"

            GroupBox2.Text = "三级故障报警设置"

            Label6.Text = "报警类型"
            Label5.Text = "报警动作"
            ComboBox6.Items.AddRange(ParaSet_HBCU200.AlarmType_TW)
            ComboBox5.Items.AddRange(ParaSet_HBCU200.AlarmAction_TW)
            EditConfig_10.CName = "设置值"
            EditConfig_9.CName = "动作延时值"
            EditConfig_8.CName = "返回值"
            EditConfig_11.CName = "返回延时值"

            EditConfig_12.CName = "超限检测最小电流"

        Else
            ' Each known key gets its own English caption. For example, a Tag of "总电压过高" yields
            ' "Bat. Over Voltage".
            Select Case tag
                Case "总电压过高"
                    GroupBox3.Text = "Bat. Over Voltage"
                Case "总电压过低"
                    GroupBox3.Text = "Bat. Under Voltage"

                Case "电芯压差过大"
                    GroupBox3.Text = "Cell Unbalance"
                Case "电芯过压"
                    GroupBox3.Text = "Cell Over Voltage"
                Case "电芯欠压"
                    GroupBox3.Text = "Cell Under Voltage"
                Case "充电温度过高"
                    GroupBox3.Text = "Charge Over Temp."
                Case "充电温度过低"
                    GroupBox3.Text = "Charge Under Temp."
                Case "放电温度过高"
                    GroupBox3.Text = "Discharge Over Temp."
                Case "放电温度过低"
                    GroupBox3.Text = "Discharge Under Temp."
                Case "温度差过大"
                    GroupBox3.Text = "Temp. Unbalance"
                Case "温升过快"
                    GroupBox3.Text = "Fast Temp. Raise"

                Case "充电过流"
                    GroupBox3.Text = "Charge Over Current"
                Case "放电过流"
                    GroupBox3.Text = "Discharge Over Current"
                Case "最大充电电流超限"
                    GroupBox3.Text = "Over Maxinum Charge Cur."
                Case "最大放电电流超限"
                    GroupBox3.Text = "Over Maxinum Discharge Cur."

                Case "SOC低"
                    GroupBox3.Text = "Low SOC"
                Case "绝缘阻值低"
                    GroupBox3.Text = "Low Insulation Res."

                Case "环境温度过高"
                    GroupBox3.Text = "High Ambient Temp."
                Case "连接器温度过高"
                    GroupBox3.Text = "Connector High Temp."
                ' The fallback stays the Chinese placeholder even here, so an unrecognised Tag
                ' shows Chinese text in English mode.
                Case Else
                    GroupBox3.Text = "保护设置项名称"
            End Select


            GroupBox7.Text = "Level 1 Fault Alarm Set"

            Label1.Text = "Alarm Type"
            Label2.Text = "Alarm Action"
            ComboBox1.Items.AddRange(ParaSet_HBCU200.AlarmType_E)
            ComboBox2.Items.AddRange(ParaSet_HBCU200.AlarmAction_E)
            EditConfig_4.CName = "Set Val"
            EditConfig_5.CName = "Act Delay"
            EditConfig_6.CName = "Return Val"
            EditConfig_0.CName = "Return Delay"


            GroupBox1.Text = "Level 2 Fault Alarm Set"

            Label4.Text = "Alarm Type"
            Label3.Text = "Alarm Action"
            ComboBox4.Items.AddRange(ParaSet_HBCU200.AlarmType_E)
            ComboBox3.Items.AddRange(ParaSet_HBCU200.AlarmAction_E)
            EditConfig_3.CName = "Set Val"
            EditConfig_2.CName = "Act Delay"
            EditConfig_1.CName = "Return Val"
            EditConfig_7.CName = "Return Delay"

            GroupBox2.Text = "Level 3 Fault Alarm Set"

            Label6.Text = "Alarm Type"
            Label5.Text = "Alarm Action"
            ComboBox6.Items.AddRange(ParaSet_HBCU200.AlarmType_E)
            ComboBox5.Items.AddRange(ParaSet_HBCU200.AlarmAction_E)
            EditConfig_10.CName = "Set Val"
            EditConfig_9.CName = "Act Delay"
            EditConfig_8.CName = "Return Val"
            EditConfig_11.CName = "Return Delay"

            EditConfig_12.CName = "Over Detecting Min. Current "
        End If

    End Sub

    ''' <summary>
    ''' It fires on hiding as well as showing, and only showing does anything.
    ''' </summary>
    Private Sub Frm_BCU_Protect_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then

            ' The flag is checked on every showing, so the same form can call ReadValue on one
            ' showing and WriteValue on the next if the flag changes in between.
            If NorleNix.Common.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If

        End If
    End Sub

End Class
