' Lets the user calibrate two temperature-sensor resistance channels against reference values
' typed into NumericUpDown19 and NumericUpDown5. Timer1 shows the live 32-bit readings, each built
' from two 16-bit words in RealTimeData_BAU. Each Set button turns a reading into a correction
' factor, checks it against 700..1300, and then queues it in JZDataBuf by giving
' ComCmd.WriteJZData a nonzero command value. The reference values sit in Shared fields, so they
' outlast the form: they are loaded on Load and saved on FormClosing.
Imports NorleNix

Public Class frm_Adjust
    ''' <summary>
    ''' Shared reference resistances that survive closing and reopening the form; 10000 is both the
    ''' start value and the value Button50 restores.
    ''' </summary>
    Private Shared Temp_Sensor1 As Double = 10000
    Private Shared Temp_Sensor2 As Double = 10000


    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadXSValue()
        Linguister()
        ' A WorkNum of 5 is kept; any other value is replaced by 4 while this form is open.
        If WorkNum <> 5 Then
            WorkNum = 4
        End If
        ' Asks the communication side to read calibration data; FormClosing turns this flag off
        ' again.
        ComCmd.ReadJZData = True
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        debugPrint("" & FlowLayoutPanel1.Height, False)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The readings and the write buttons are only valid with a working link and matching
        ' monitor and config names; otherwise the labels show "---" and writes are blocked.
        If ComData_Err Or Com_Err Or ContrMonitorName <> ContrConfigName Then
            Label55.Text = "---"
            Label13.Text = "---"
            Button29.Enabled = False
            Button13.Enabled = False
            Button28.Enabled = False
            Button27.Enabled = False
            Exit Sub
        Else
            Button29.Enabled = True
            Button13.Enabled = True
            Button28.Enabled = True
            Button27.Enabled = True
        End If
        Dim A As UInt32
        ' Word 86 is the high half and word 85 the low half; for example 0x0001 and 0x86A0 give
        ' 65536 + 34464 = 100000.
        A = CUInt(RealTimeData_BAU(86)) * 65536 + RealTimeData_BAU(85)
        ' An all-ones reading is shown as "+ + +" rather than as a number.
        If A = 4294967295 Then  'FFFFFFFF
            Label55.Text = "+ + +"
        Else
            Label55.Text = A
        End If

        Dim B As UInt32
        B = CUInt(RealTimeData_BAU(88)) * 65536 + RealTimeData_BAU(87)
        If B = 4294967295 Then  'FFFFFFFF
            Label13.Text = "+ + +"
        Else
            Label13.Text = B
        End If
    End Sub
    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' A nonzero WriteJZData means a write is still pending, so the click is ignored until it
        ' clears.
        If ComCmd.WriteJZData Then Exit Sub
        Dim A As UInt32
        A = RealTimeData_BAU(86)
        A = A * 65536
        A = A + RealTimeData_BAU(85)
        ' Only the first channel's factor is sent with this command.
        ReDim JZDataBuf(0)
        Try
            '//用电阻盒测量值ADSRD1*JZCSData[]/abs(ADSRD1()
            JZDataBuf(0) = Cuint16(CInt(Cint32(JZCSData(0)) * Cint32(NumericUpDown19.Value) / Cint32(A)))

        Catch ex As Exception
            ' Any failure in the arithmetic gives 0, which fails the range check below, so nothing
            ' is written.
            JZDataBuf(0) = 0
        End Try
        ' Factor = stored value × reference ÷ measured. With a stored 1000, a reference of 10000
        ' and a measured 10500, the result is 952 and is accepted. A measured 20000 gives 500 and
        ' is refused.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = &H2328
        Else
            MsgBox(Info(ParaSet_HBAU200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HBAU200.info_Text.提示))
        End If
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ComCmd.WriteJZData Then Exit Sub
        Dim B As UInt32
        B = RealTimeData_BAU(88)
        B = B * 65536
        B = B + RealTimeData_BAU(87)
        ' Zero and all-ones readings are refused before dividing, as is a write when JZCSFlag is
        ' false.
        If (B = 0 Or B = 4294967295 Or JZCSFlag = False) Then Exit Sub 'FFFFFFFF
        ReDim JZDataBuf(0)
        Try
            '//用电阻盒测量值ADSRD1*JZCSData[]/abs(ADSRD1()
            JZDataBuf(0) = Cuint16(CInt(Cint32(JZCSData(1)) * Cint32(NumericUpDown5.Value) / Cint32(B)))
        Catch ex As Exception
            JZDataBuf(0) = 0
        End Try
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ' Same scheme as Button29, but with the second channel's command value.
            ComCmd.WriteJZData = &H2329
        Else
            MsgBox(Info(ParaSet_HBAU200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HBAU200.info_Text.提示))
        End If
    End Sub
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub
        ' Two slots hold the default factor 1000 for both channels, sent together in a single
        ' command.
        ReDim JZDataBuf(1)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        ComCmd.WriteJZData = &H2328
    End Sub

    ''' <summary>
    ''' Computes both factors and writes them together only if each is within 700..1300. The first
    ''' one out of range shows the message and aborts, so nothing is sent.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(1)
        Dim A As UInt32
        A = RealTimeData_BAU(86)
        A = A * 65536
        A = A + RealTimeData_BAU(85)
        Try
            JZDataBuf(0) = Cint32(JZCSData(0)) * Cint32(NumericUpDown19.Value) / Cint32(A)
        Catch ex As Exception
            JZDataBuf(0) = 0
        End Try
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Err.SetError(NumericUpDown19, "")
        Else
            MsgBox(Info(ParaSet_HBAU200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HBAU200.info_Text.提示))
            Exit Sub
        End If

        Dim B As UInt32
        B = RealTimeData_BAU(88)
        B = B * 65536
        B = B + RealTimeData_BAU(87)
        Try
            JZDataBuf(1) = Cint32(JZCSData(1)) * Cint32(NumericUpDown5.Value) / Cint32(B)
        Catch ex As Exception
            JZDataBuf(1) = 0
        End Try
        If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
            Err.SetError(NumericUpDown5, "")
        Else
            MsgBox(Info(ParaSet_HBAU200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HBAU200.info_Text.提示))
            Exit Sub
        End If
        ComCmd.WriteJZData = &H2328
    End Sub

    ''' <summary>
    ''' Sets the captions for Simplified Chinese or Traditional Chinese, with English used for any
    ''' other language.
    ''' </summary>
    Private Sub Linguister()
        If Language = Common._Language.简体中文 Then
            GroupBox1.Text = "数据校准"
            GroupBox6.Text = "温度传感器"
            Label48.Text = "温度01电阻"
            Label12.Text = "温度02电阻"
            Button29.Text = "设置"
            Button13.Text = "设置"
            Button28.Text = "恢复默认"
            Button27.Text = "一键设置"

            Button50.Text = "恢复默认校准值"
        ElseIf Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "數據校準"
            GroupBox6.Text = "溫度傳感器"
            Label48.Text = "溫度01電阻"
            Label12.Text = "溫度02電阻"
            Button29.Text = "設置"
            Button13.Text = "設置"
            Button28.Text = "恢復默認"
            Button27.Text = "一鍵設置"
            Button50.Text = "恢復默認校準值"
        Else
            GroupBox1.Text = "Data Adjust"
            GroupBox6.Text = "Temperature Sensors"
            Label48.Text = "Temp01 Res."
            Label12.Text = "Temp02 Res."
            Button29.Text = "Set"
            Button13.Text = "Set"
            Button28.Text = "Default"
            Button27.Text = "Set All"
            Button50.Text = "Restore default calibration"
        End If

    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#Region "载入上次设定的数值以及保存设定的数值"
    Private Sub LoadXSValue()
        NumericUpDown19.Value = Temp_Sensor1
        NumericUpDown5.Value = Temp_Sensor2
    End Sub
    ''' <summary>
    ''' Called from FormClosing, so values entered on the form are kept for the next time it opens.
    ''' </summary>
    Private Sub SaveXSValue()
        Temp_Sensor1 = (NumericUpDown19.Value)
        Temp_Sensor2 = (NumericUpDown5.Value)
    End Sub
    Private Sub InitXSValue()
        Temp_Sensor1 = 10000
        Temp_Sensor2 = 10000
    End Sub
    ''' <summary>
    ''' Resets the Shared values to 10000 and pushes them into the controls; it does not write
    ''' anything to the device.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        InitXSValue()
        LoadXSValue()
    End Sub

#End Region
End Class
