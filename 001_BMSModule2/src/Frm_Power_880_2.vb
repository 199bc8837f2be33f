' Shows a live panel of time and counter readings taken from fixed slots of the shared
' RealTimeData array, and refreshes it on a timer while the form is open. Loading sets
' ComCmd.RMonitorConfig, clears ComCmd.OnCommunicationSet and ComCmd.times, starts Timer1, fills
' the panel once and applies the caption language. Closing clears RMonitorConfig again. On each
' tick the handler either hides every value label or rebuilds all their texts, and most values are
' built from a high and a low word.
Imports NorleNix.Common
Imports NorleNix.SharedFun
Public Class Frm_Power_880_2
    Private Sub Frm_ModuleInfo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    Private Sub Frm_ModuleInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        Me.Timer1.Enabled = True
        ' Calling the tick handler directly fills the labels at once, so they are not blank until
        ' the first timer interval passes.
        Call Timer1_Tick(sender, e)
        Linguister()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' When either error flag is set or the monitor and config names differ, all twelve value
        ' labels are hidden so old numbers are not shown. Return then skips every text update.
        If ComData_Err = True Or Com_Err = True Or ContrMonitorName <> ContrConfigName Then
            Label85.Visible = False
            Label88.Visible = False
            Label90.Visible = False
            Label92.Visible = False
            Label94.Visible = False
            Label96.Visible = False
            Label98.Visible = False
            Label100.Visible = False
            Label109.Visible = False
            Label110.Visible = False
            Label7.Visible = False
            Label8.Visible = False
            Return
        End If
        Label85.Visible = True
        Label88.Visible = True
        Label90.Visible = True
        Label92.Visible = True
        Label94.Visible = True
        Label96.Visible = True
        Label98.Visible = True
        Label100.Visible = True
        Label109.Visible = True
        Label110.Visible = True
        Label7.Visible = True
        Label8.Visible = True

        ' Each time is shown as hours:minutes:seconds, with minutes and seconds padded to two
        ' digits, so 3, 7 and 5 give "3:07:05".
        Label85.Text = RealTimeData(111) & ":" & Format(RealTimeData(112), "00") & ":" & Format(RealTimeData(113), "00")
        Label88.Text = RealTimeData(114) & ":" & Format(RealTimeData(115), "00") & ":" & Format(RealTimeData(116), "00")
        ' The hour part spans two slots with the high word first: high 1 and low 5 give 1*65536+5
        ' = 65541.
        Label90.Text = RealTimeData(118) * 65536.0 + RealTimeData(117) & ":" & Format(RealTimeData(119), "00") & ":" & Format(RealTimeData(120), "00")
        Label92.Text = RealTimeData(122) * 65536.0 + RealTimeData(121) & ":" & Format(RealTimeData(123), "00") & ":" & Format(RealTimeData(124), "00")

        ' The combined value passes through Cint32 and is divided by ten to one decimal, so 1234
        ' shows "123.4". Slot pairs do not follow label order: Label96 reads 131/132 while Label98
        ' reads 127/128.
        Label94.Text = Format(Cint32(RealTimeData(126) * 65536.0 + RealTimeData(125)) / 10, "0.0")
        Label96.Text = Format(Cint32(RealTimeData(132) * 65536.0 + RealTimeData(131)) / 10, "0.0")
        Label98.Text = Format(Cint32(RealTimeData(128) * 65536.0 + RealTimeData(127)) / 10, "0.0")
        Label100.Text = Format(Cint32(RealTimeData(134) * 65536.0 + RealTimeData(133)) / 10, "0.0")

        ' These counts are combined in the same way but shown without scaling.
        Label109.Text = RealTimeData(130) * 65536.0 + RealTimeData(129)
        Label110.Text = RealTimeData(136) * 65536.0 + RealTimeData(135)

        ' These are two more high/low pairs, also shown unscaled.
        Label7.Text = RealTimeData(152) * 65536.0 + RealTimeData(151)
        Label8.Text = RealTimeData(154) * 65536.0 + RealTimeData(153)

    End Sub
    ''' <summary>
    ''' Two reserved codes map to marker strings, and any other value is treated as tenths of a
    ''' degree.
    ''' </summary>
    Friend Shared Function GetValuePh(ByVal value As UInt16) As String
        If value = &H7FFF Then
            Return "++++°"
        ElseIf value = &H7FFE Then
            Return "####°"
        End If
        ' The "0.#" format drops a zero decimal, so 125 gives "12.5°" and 120 gives "12°".
        Return Format(Cint16(value) / 10, "0.#") & "°"
    End Function


    ''' <summary>
    ''' Sets the static captions for the current Language, and any language other than the two
    ''' Chinese options falls through to English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            Me.GroupBox2.Text = "电参量显示"
            GroupBox5.Text = "累计"
            Label86.Text = "当前已连续供电时间"
            Label87.Text = "上次连续供电时间"
            Label89.Text = "累计供电时间"
            Label93.Text = "累计有功电能(kWh)"
            Label97.Text = "累计无功电能(kvarh)"
            Label101.Text = "累计合闸次数(主路)"
            Label3.Text = "累计合闸次数(旁路)"
        ElseIf Language = _Language.繁体中文 Then
            Me.GroupBox2.Text = "電參量顯示"
            GroupBox5.Text = "累計 "
            Label86.Text = "當前已連續供電時間"
            Label87.Text = "上次連續供電時間"
            Label89.Text = "累計供電時間"
            Label93.Text = "累計有功電能(kWh)"
            Label97.Text = "累計無功電能(kvarh)"
            Label101.Text = "累計合閘次數(主路)"
            Label3.Text = "累計合閘次數(旁路)"
        Else
            Me.GroupBox2.Text = "Electricity quantity"
            GroupBox5.Text = "Total "

            Label86.Text = "Cont. PowerSupply Time"
            Label87.Text = "Last Cont. PowerSupply"
            Label89.Text = "Total Supply Time"
            Label93.Text = "Total kWh"
            Label97.Text = "Total kvarh"
            Label101.Text = "Total Close Nums(Main)"
            Label3.Text = "Total Close Nums(Bypass)"
        End If
    End Sub
End Class
