' Labels the protection-settings form for one protection item in the language chosen in
' Common.Language. Linguister copies the form's Tag, a Chinese item name, into the main group
' title. It then fills the captions of three alarm groups and the items of their type and action
' combo boxes, and in English mode it also translates the title from that Tag. The VisibleChanged
' handler loads or saves values each time the form becomes visible, depending on
' Common.ReadValueFlag.
Imports NorleNix

Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every caption from Common.Language. Tag must already hold the item's Chinese name,
    ''' because both the title and the English lookup come from it. Items.AddRange appends rather
    ''' than replaces, so each run of this method adds another copy of the arrays to the six combo
    ''' lists.
    ''' </summary>
    Public Sub Linguister()
        ' Tag is converted to String here. The title first shows this Chinese name, and only the
        ' English branch overwrites it.
        Dim Name As String = Me.Tag
        Me.GroupBox3.Text = Name
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox7.Text = "报警1"
            Me.Label1.Text = "报警类型"
            Me.Label2.Text = "报警动作"
            ' The simplified and traditional branches both load the same _C arrays, so the two
            ' Chinese modes differ only in their fixed captions.
            Me.ComboBox1.Items.AddRange(ParaSet_HBCU300.AlarmType_C)
            Me.ComboBox2.Items.AddRange(ParaSet_HBCU300.AlarmAction_C)
            Me.EditConfig_4.CName = "设置值"
            Me.EditConfig_5.CName = "动作延时值"
            Me.EditConfig_6.CName = "返回值"
            Me.EditConfig_0.CName = "返回延时值"


            Me.GroupBox1.Text = "报警2"
            Me.Label4.Text = "报警类型"
            Me.Label3.Text = "报警动作"
            Me.ComboBox4.Items.AddRange(ParaSet_HBCU300.AlarmType_C)
            Me.ComboBox3.Items.AddRange(ParaSet_HBCU300.AlarmAction_C)
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_2.CName = "动作延时值"
            Me.EditConfig_1.CName = "返回值"
            Me.EditConfig_7.CName = "返回延时值"

            Me.GroupBox2.Text = "报警3"
            Me.Label6.Text = "报警类型"
            Me.Label5.Text = "报警动作"
            Me.ComboBox6.Items.AddRange(ParaSet_HBCU300.AlarmType_C)
            Me.ComboBox5.Items.AddRange(ParaSet_HBCU300.AlarmAction_C)
            Me.EditConfig_10.CName = "设置值"
            Me.EditConfig_9.CName = "动作延时值"
            Me.EditConfig_8.CName = "返回值"
            Me.EditConfig_11.CName = "返回延时值"
            ' Only the third alarm group has this minimum-current field, and every language branch
            ' gives it a caption.
            Me.EditConfig_12.CName = "超限检测最小电流"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox7.Text = "報警1"
            Me.Label1.Text = "報警類型"
            Me.Label2.Text = "報警動作"
            Me.ComboBox1.Items.AddRange(ParaSet_HBCU300.AlarmType_C)
            Me.ComboBox2.Items.AddRange(ParaSet_HBCU300.AlarmAction_C)
            Me.EditConfig_4.CName = "設置值"
            Me.EditConfig_5.CName = "動作延時值"
            Me.EditConfig_6.CName = "返回值"
            Me.EditConfig_0.CName = "返回延時值"


            Me.GroupBox1.Text = "報警2"
            Me.Label4.Text = "報警類型"
            Me.Label3.Text = "報警動作"
            Me.ComboBox4.Items.AddRange(ParaSet_HBCU300.AlarmType_C)
            Me.ComboBox3.Items.AddRange(ParaSet_HBCU300.AlarmAction_C)
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_2.CName = "動作延時值"
            Me.EditConfig_1.CName = "返回值"
            Me.EditConfig_7.CName = "返回延時值"

            Me.GroupBox2.Text = "報警3"
            Me.Label6.Text = "報警類型"
            Me.Label5.Text = "報警動作"
            Me.ComboBox6.Items.AddRange(ParaSet_HBCU300.AlarmType_C)
            Me.ComboBox5.Items.AddRange(ParaSet_HBCU300.AlarmAction_C)
            Me.EditConfig_10.CName = "設置值"
            Me.EditConfig_9.CName = "動作延時值"
            Me.EditConfig_8.CName = "返回值"
            Me.EditConfig_11.CName = "返回延時值"
            Me.EditConfig_12.CName = "超限檢測最小電流"
        Else
            ' Matches the exact Chinese text in Tag. For example, a Tag of 充电过流 gives the title
            ' Charge Over Current. Any other Tag, including one that differs only by spacing,
            ' falls to Case Else.
            Select Case Name
                Case "总电压过高"
                    Me.GroupBox3.Text = "Bat. Over Voltage"
                Case "总电压过低"
                    Me.GroupBox3.Text = "Bat. Under Voltage"
                Case "单体压差过大"
                    Me.GroupBox3.Text = "Cell Unbalance"
                Case "单体过压"
                    Me.GroupBox3.Text = "Cell Over Voltage"
                Case "单体欠压"
                    Me.GroupBox3.Text = "Cell Under Voltage"
                Case "充电温度过高"
                    Me.GroupBox3.Text = "Charge Over Temp."
                Case "充电温度过低"
                    Me.GroupBox3.Text = "Charge Under Temp."
                Case "放电温度过高"
                    Me.GroupBox3.Text = "Discharge Over Temp."
                Case "放电温度过低"
                    Me.GroupBox3.Text = "Discharge Under Temp."
                Case "温度差过大"
                    Me.GroupBox3.Text = "Temp. Unbalance"
                Case "温升过快"
                    Me.GroupBox3.Text = "Fast Temp. Raise"
                Case "充电过流"
                    Me.GroupBox3.Text = "Charge Over Current"
                Case "放电过流"
                    Me.GroupBox3.Text = "Discharge Over Current"
                Case "最大充电电流超限"
                    Me.GroupBox3.Text = "Over Maxinum Charge Cur."
                Case "最大放电电流超限"
                    Me.GroupBox3.Text = "Over Maxinum Discharge Cur."
                Case "SOC低"
                    Me.GroupBox3.Text = "Low SOC"
                Case "SOH低"
                    Me.GroupBox3.Text = "Low SOH"
                Case "绝缘阻值低"
                    Me.GroupBox3.Text = "Low Insulation Res."
                Case "高压箱温度高"
                    Me.GroupBox3.Text = "High HV Ctrl. Box Temp."
                Case "高压连接器温度高"
                    Me.GroupBox3.Text = "HV Connector High Temp."
                Case Else
                    ' An unmatched item gets a fixed Chinese placeholder title even in English
                    ' mode, which replaces the Tag text set above.
                    Me.GroupBox3.Text = "保护设置项名称"
            End Select


            Me.GroupBox7.Text = "Alarm 1"
            Me.Label1.Text = "Alarm Type"
            Me.Label2.Text = "Alarm Action"
            ' English mode fills the combos from the _E arrays instead of the _C arrays used by
            ' both Chinese branches.
            Me.ComboBox1.Items.AddRange(ParaSet_HBCU300.AlarmType_E)
            Me.ComboBox2.Items.AddRange(ParaSet_HBCU300.AlarmAction_E)
            Me.EditConfig_4.CName = "Set Val"
            Me.EditConfig_5.CName = "Act Delay"
            Me.EditConfig_6.CName = "Return Val"
            Me.EditConfig_0.CName = "Return Delay"


            Me.GroupBox1.Text = "Alarm 2"
            Me.Label4.Text = "Alarm Type"
            Me.Label3.Text = "Alarm Action"
            Me.ComboBox4.Items.AddRange(ParaSet_HBCU300.AlarmType_E)
            Me.ComboBox3.Items.AddRange(ParaSet_HBCU300.AlarmAction_E)
            Me.EditConfig_3.CName = "Set Val"
            Me.EditConfig_2.CName = "Act Delay"

            Me.EditConfig_1.CName = "Return Val"
            Me.EditConfig_7.CName = "Return Delay"

            Me.GroupBox2.Text = "Alarm 3"
            Me.Label6.Text = "Alarm Type"
            Me.Label5.Text = "Alarm Action"

            Me.ComboBox6.Items.AddRange(ParaSet_HBCU300.AlarmType_E)
            Me.ComboBox5.Items.AddRange(ParaSet_HBCU300.AlarmAction_E)

            Me.EditConfig_10.CName = "Set Val"
            Me.EditConfig_9.CName = "Act Delay"

            Me.EditConfig_8.CName = "Return Val"
            Me.EditConfig_11.CName = "Return Delay"

            Me.EditConfig_12.CName = "Over Detecting Min. Current "

        End If


    End Sub
    ''' <summary>
    ''' Fires on both show and hide, but only the change to visible does anything.
    ''' Common.ReadValueFlag picks the direction: True reloads the fields through ReadValue, and
    ''' False sends them out through WriteValue. The flag must therefore be set before the form is
    ''' shown.
    ''' </summary>
    Private Sub Frm_BCU_Protect_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        If Me.Visible Then
            If Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

End Class
