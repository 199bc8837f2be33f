' Calibrates measurement channels and writes module information from an adjustment form, and keeps
' a set of reference values between openings of the form. Each write button follows the same path:
' it calls ShowPassWordInPutAdjust, returns if ComCmd.WriteJZData is still nonzero, fills
' JZDataBuf, then sets ComCmd.WriteJZData to a target address. The calibration buttons also need
' JZCSFlag to be True. Each derives a new factor from the entered reference, the current factor in
' JZCSData and the live reading in RealTimeData, and accepts it only inside 700..1300. The Shared
' fields hold the reference values: load copies them into the spin boxes and close copies them
' back.
Imports NorleNix.Common
Imports BMS_Module2.Common_880
Imports BMS_Module2.Define_880
Imports BMS_Module2.Mod_Enum_880
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so these values outlive each form instance and are zero until the first load calls
    ''' InitXSValue. The voltages are UInt16, so SaveXSValue converts each Decimal with VB rounding
    ''' and throws OverflowException for values outside 0..65535.
    ''' </summary>
    Private Shared Mains_U12 As UInt16, Mains_U23 As UInt16, Mains_U31 As UInt16, Mains_U1 As UInt16, Mains_U2 As UInt16, Mains_U3 As UInt16, Gen_U12 As UInt16, Gen_U23 As UInt16, Gen_U31 As UInt16, Gen_U1 As UInt16, Gen_U2 As UInt16, Gen_U3 As UInt16, Load_I1 As Double, Load_I2 As Double, Load_I3 As Double, Load_IN As Double, Sensor_Temp As Double, Sensor_Pressure As Double, Sensor_Level As Double, Sensor_Flexible1 As Double, Sensor_Flexible2 As Double, Voltage_B As Double, Voltage_D As Double, Version_No As Double

    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Recalibrates only the channel behind NumericUpDown17 at Addr_Adjust_9000 + 15. A zero
    ''' reading exits before the division. Example: a reference of 500, JZCSData(15) of 1000 and a
    ''' reading of 5000 give 500*10*1000/5000 = 1000, which is written. A reading of 3500 gives
    ''' about 1428.6, which is rejected with a message box.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        If RealTimeData(42) = 0 Or JZCSFlag = False Then
            Exit Sub
        End If

        ' JZDataBuf is sized and filled before the address is set, so the pending write is flagged
        ' only once its data is in place.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown17.Value * 10 * JZCSData(15) / RealTimeData(42)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 15
            Err.SetError(NumericUpDown17, "")
        Else
            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Writes 1000 to the three slots from Addr_Adjust_9000 + 13. With a current factor of 1000,
    ''' the ratio formula also yields 1000 when ten times the reference equals the reading.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        If JZCSFlag = False Then '未进入校准
            Exit Sub
        End If
        ReDim JZDataBuf(2)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ComCmd.WriteJZData = Addr_Adjust_9000 + 13
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Recalibrates three channels in one four-slot write from Addr_Adjust_9000 + 13. Slot n uses
    ''' JZCSData(13 + n) and RealTimeData(40 + n). A slot is &amp;HFFFF when its reading is zero or
    ''' its ratio falls outside 700..1300. The write is still queued when every slot is &amp;HFFFF.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        If JZCSFlag = False Then '未进入校准
            Exit Sub
        End If
        ReDim JZDataBuf(3)
        If RealTimeData(40) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = NumericUpDown13.Value * 10 * JZCSData(13) / RealTimeData(40)
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown13, "")
            Else
                ' A rejected channel gets an error icon on its spin box instead of a message box,
                ' so the other channels can still be written.
                Err.SetError(NumericUpDown13, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown13, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If
        If RealTimeData(41) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = NumericUpDown18.Value * 10 * JZCSData(14) / RealTimeData(41)
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown18, "")
            Else
                Err.SetError(NumericUpDown18, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown18, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If
        If RealTimeData(42) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = NumericUpDown17.Value * 10 * JZCSData(15) / RealTimeData(42)
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown17, "")
            Else
                Err.SetError(NumericUpDown17, Info(ParaSet_880.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown17, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If
        ' The fourth slot, Addr_Adjust_9000 + 16, is always sent as &HFFFF.
        JZDataBuf(3) = &HFFFF
        ComCmd.WriteJZData = Addr_Adjust_9000 + 13
    End Sub
    ''' <summary>
    ''' Same calculation as Button19, at Addr_Adjust_9000 + 17 with JZCSData(17) and
    ''' RealTimeData(80). The only difference is that this one clears the error icon on
    ''' NumericUpDown14 after a successful write.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        If RealTimeData(80) = 0 Or JZCSFlag = False Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown14.Value * 10 * JZCSData(17) / RealTimeData(80)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 17
            Err.SetError(NumericUpDown14, "")
        Else

            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If

    End Sub
    ''' <summary>
    ''' Resets the factor at Addr_Adjust_9000 + 17 to 1000.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        If JZCSFlag = False Then '未进入校准
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = 1000

        ComCmd.WriteJZData = Addr_Adjust_9000 + 17

    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        If RealTimeData(80) = 0 Or JZCSFlag = False Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown14.Value * 10 * JZCSData(17) / RealTimeData(80)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 17

        Else

            MsgBox(Info(ParaSet_880.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_880.info_Text.提示))
        End If

    End Sub
    ''' <summary>
    ''' Writes to Addr_ModuleInfo + 10 without checking JZCSFlag. The value is scaled by ten, so an
    ''' entry of 1.2 is sent as 12.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown15.Value * 10

        ComCmd.WriteJZData = Addr_ModuleInfo + 10
    End Sub
    ''' <summary>
    ''' Sends year, month and day as three consecutive values starting at Addr_ModuleInfo + 12. Like
    ''' Button25, it does not check JZCSFlag.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Call ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then '有其它命令未完成
            Exit Sub
        End If
        ReDim JZDataBuf(2)
        JZDataBuf(0) = DateTimePicker1.Value.Year
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ComCmd.WriteJZData = Addr_ModuleInfo + 12
    End Sub
    ''' <summary>
    ''' Setting NumericUpDown.Value throws ArgumentOutOfRangeException when a stored value lies
    ''' outside that control's Minimum and Maximum.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown4.Value = Mains_U12
        NumericUpDown5.Value = Mains_U23
        NumericUpDown6.Value = Mains_U31
        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3
        NumericUpDown10.Value = Gen_U12
        NumericUpDown9.Value = Gen_U23
        NumericUpDown8.Value = Gen_U31
        NumericUpDown7.Value = Gen_U1
        NumericUpDown12.Value = Gen_U2
        NumericUpDown11.Value = Gen_U3
        NumericUpDown13.Value = Load_I1
        NumericUpDown18.Value = Load_I2
        NumericUpDown17.Value = Load_I3
        NumericUpDown16.Value = Load_IN
        NumericUpDown14.Value = Voltage_B
        NumericUpDown15.Value = Version_No
    End Sub
    ''' <summary>
    ''' Version_No is shown by LoadXSValue but is not copied back here, so its edited value is not
    ''' kept between openings.
    ''' </summary>
    Private Sub SaveXSValue()
        Mains_U12 = NumericUpDown4.Value
        Mains_U23 = NumericUpDown5.Value
        Mains_U31 = NumericUpDown6.Value
        Mains_U1 = NumericUpDown1.Value
        Mains_U2 = NumericUpDown2.Value
        Mains_U3 = NumericUpDown3.Value
        Gen_U12 = NumericUpDown10.Value
        Gen_U23 = NumericUpDown9.Value
        Gen_U31 = NumericUpDown8.Value
        Gen_U1 = NumericUpDown7.Value
        Gen_U2 = NumericUpDown12.Value
        Gen_U3 = NumericUpDown11.Value
        Load_I1 = NumericUpDown13.Value
        Load_I2 = NumericUpDown18.Value
        Load_I3 = NumericUpDown17.Value
        Load_IN = NumericUpDown16.Value
        Voltage_B = NumericUpDown14.Value
    End Sub
    ''' <summary>
    ''' Sensor_* and Voltage_D get defaults here, but LoadXSValue shows none of them.
    ''' </summary>
    Private Sub InitXSValue()
        Mains_U12 = 380
        Mains_U23 = 380
        Mains_U31 = 380
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220
        Gen_U12 = 380
        Gen_U23 = 380
        Gen_U31 = 380
        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220
        Load_I1 = 500.0
        Load_I2 = 500.0
        Load_I3 = 500.0
        Load_IN = 500.0
        Sensor_Temp = 300.0
        Sensor_Pressure = 300.0
        Sensor_Level = 300.0
        Sensor_Flexible1 = 300.0
        Sensor_Flexible2 = 300.0
        Voltage_B = 27.6
        Voltage_D = 27.6
        Version_No = 1
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub
    ''' <summary>
    ''' Restores the defaults on screen only. They reach the Shared fields through SaveXSValue when
    ''' the form closes.
    ''' </summary>
    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Call ShowPassWordInPutAdjust()
        InitXSValue()
        LoadXSValue()

    End Sub

    Private Sub frm_Adjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Calibration needs the factors at 9000 (JZCSData) and the live readings (RealTimeData).
        JZCSFlag = False
        ComCmd.ReadJZData = True
        ComCmd.RMonitorConfig = True
        Linguister()
        ' Mains_U12 is zero only before the first InitXSValue, unless a zero was saved from
        ' NumericUpDown4; either case reloads every default.
        If Mains_U12 = 0 Then InitXSValue()
        LoadXSValue()
    End Sub

    Private Sub frm_Adjust_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flags set at load, after which SaveXSValue keeps the current entries for the
        ' next opening.
        ComCmd.ReadJZData = False
        ComCmd.RMonitorConfig = False
        SaveXSValue()
    End Sub
End Class
