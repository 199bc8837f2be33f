' Provides a calibration screen for 68 temperature sensors, each with a numeric up-down control, a
' reading label and a Set button. On load it copies 68 Shared Double values into the up-down
' controls, localizes the captions, adjusts WorkNum and raises ComCmd.ReadJZData with a fresh
' ComCmd.times count. While the form is open, a timer either fills the reading labels from
' BmuNTCData or blanks them and disables the buttons when ComData_Err or Com_Err is set or the two
' controller names differ. Each reading joins a high and a low 16-bit word into one 32-bit number.
' On close it lowers ReadJZData and copies the up-down values back into the Shared fields, so a
' reopened instance shows the values left at the last close.
Imports NorleNix

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

#Region "基本数据"
    ''' <summary>
    ''' One Shared field per up-down control (Temp_SensorN pairs with numUpDownN). Being Shared,
    ''' they belong to the class rather than to a form instance and keep their values for the life
    ''' of the process. They start at 10000.0, which LoadXSValue pushes into the controls the first
    ''' time the form opens, so that number must lie within every control's Minimum..Maximum range.
    ''' </summary>
    Private Shared Temp_Sensor1 As Double = 10000.0
    Private Shared Temp_Sensor2 As Double = 10000.0
    Private Shared Temp_Sensor3 As Double = 10000.0
    Private Shared Temp_Sensor4 As Double = 10000.0
    Private Shared Temp_Sensor5 As Double = 10000.0
    Private Shared Temp_Sensor6 As Double = 10000.0
    Private Shared Temp_Sensor7 As Double = 10000.0
    Private Shared Temp_Sensor8 As Double = 10000.0
    Private Shared Temp_Sensor9 As Double = 10000.0
    Private Shared Temp_Sensor10 As Double = 10000.0
    Private Shared Temp_Sensor11 As Double = 10000.0
    Private Shared Temp_Sensor12 As Double = 10000.0
    Private Shared Temp_Sensor13 As Double = 10000.0
    Private Shared Temp_Sensor14 As Double = 10000.0
    Private Shared Temp_Sensor15 As Double = 10000.0
    Private Shared Temp_Sensor16 As Double = 10000.0
    Private Shared Temp_Sensor17 As Double = 10000.0
    Private Shared Temp_Sensor18 As Double = 10000.0
    Private Shared Temp_Sensor19 As Double = 10000.0
    Private Shared Temp_Sensor20 As Double = 10000.0
    Private Shared Temp_Sensor21 As Double = 10000.0
    Private Shared Temp_Sensor22 As Double = 10000.0
    Private Shared Temp_Sensor23 As Double = 10000.0
    Private Shared Temp_Sensor24 As Double = 10000.0
    Private Shared Temp_Sensor25 As Double = 10000.0
    Private Shared Temp_Sensor26 As Double = 10000.0
    Private Shared Temp_Sensor27 As Double = 10000.0
    Private Shared Temp_Sensor28 As Double = 10000.0
    Private Shared Temp_Sensor29 As Double = 10000.0
    Private Shared Temp_Sensor30 As Double = 10000.0
    Private Shared Temp_Sensor31 As Double = 10000.0
    Private Shared Temp_Sensor32 As Double = 10000.0
    Private Shared Temp_Sensor33 As Double = 10000.0
    Private Shared Temp_Sensor34 As Double = 10000.0
    Private Shared Temp_Sensor35 As Double = 10000.0
    Private Shared Temp_Sensor36 As Double = 10000.0
    Private Shared Temp_Sensor37 As Double = 10000.0
    Private Shared Temp_Sensor38 As Double = 10000.0
    Private Shared Temp_Sensor39 As Double = 10000.0
    Private Shared Temp_Sensor40 As Double = 10000.0
    Private Shared Temp_Sensor41 As Double = 10000.0
    Private Shared Temp_Sensor42 As Double = 10000.0
    Private Shared Temp_Sensor43 As Double = 10000.0
    Private Shared Temp_Sensor44 As Double = 10000.0
    Private Shared Temp_Sensor45 As Double = 10000.0
    Private Shared Temp_Sensor46 As Double = 10000.0
    Private Shared Temp_Sensor47 As Double = 10000.0
    Private Shared Temp_Sensor48 As Double = 10000.0
    Private Shared Temp_Sensor49 As Double = 10000.0
    Private Shared Temp_Sensor50 As Double = 10000.0
    Private Shared Temp_Sensor51 As Double = 10000.0
    Private Shared Temp_Sensor52 As Double = 10000.0
    Private Shared Temp_Sensor53 As Double = 10000.0
    Private Shared Temp_Sensor54 As Double = 10000.0
    Private Shared Temp_Sensor55 As Double = 10000.0
    Private Shared Temp_Sensor56 As Double = 10000.0
    Private Shared Temp_Sensor57 As Double = 10000.0
    Private Shared Temp_Sensor58 As Double = 10000.0
    Private Shared Temp_Sensor59 As Double = 10000.0
    Private Shared Temp_Sensor60 As Double = 10000.0
    Private Shared Temp_Sensor61 As Double = 10000.0
    Private Shared Temp_Sensor62 As Double = 10000.0
    Private Shared Temp_Sensor63 As Double = 10000.0
    Private Shared Temp_Sensor64 As Double = 10000.0
    Private Shared Temp_Sensor65 As Double = 10000.0
    Private Shared Temp_Sensor66 As Double = 10000.0
    Private Shared Temp_Sensor67 As Double = 10000.0
    Private Shared Temp_Sensor68 As Double = 10000.0
#End Region

#Region "自定义函数"

    ''' <summary>
    ''' Order matters here: LoadXSValue fills the controls before Linguister sets the captions, and
    ''' the ComCmd flags are set last, once the form's controls are ready for the timer to use.
    ''' </summary>
    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadXSValue()
        Linguister()
        ' A WorkNum of 5 is kept as it is; any other value, for example 0 or 3, becomes 4 while
        ' this form is open. Nothing in this form restores the earlier value on close.
        If WorkNum <> 5 Then
            WorkNum = 4
        End If
        ' ReadJZData stays True until frmAdjust_FormClosing clears it. OnCommunicationSet is
        ' lowered and the ComCmd.times counter restarts from 0 each time the form loads.
        ComCmd.ReadJZData = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick and makes the whole display follow the current link state, so a
    ''' lost link or a controller mismatch is shown within one tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Or is not short-circuiting in VB, so all three conditions are evaluated each tick. Any
        ' one of them blanks the display: either error flag set, or ContrMonitorName not equal to
        ' ContrConfigName.
        If ComData_Err = True Or Com_Err = True Or ContrMonitorName <> ContrConfigName Then
            lb1.Text = "---"
            lb2.Text = "---"
            lb3.Text = "---"
            lb4.Text = "---"
            lb5.Text = "---"
            lb6.Text = "---"
            lb7.Text = "---"
            lb8.Text = "---"
            lb9.Text = "---"
            lb10.Text = "---"
            lb11.Text = "---"
            lb12.Text = "---"
            lb13.Text = "---"
            lb14.Text = "---"
            lb15.Text = "---"
            lb16.Text = "---"
            lb17.Text = "---"
            lb18.Text = "---"
            lb19.Text = "---"
            lb20.Text = "---"
            lb21.Text = "---"
            lb22.Text = "---"
            lb23.Text = "---"
            lb24.Text = "---"
            lb25.Text = "---"
            lb26.Text = "---"
            lb27.Text = "---"
            lb28.Text = "---"
            lb29.Text = "---"
            lb30.Text = "---"
            lb31.Text = "---"
            lb32.Text = "---"
            lb33.Text = "---"
            lb34.Text = "---"
            lb35.Text = "---"
            lb36.Text = "---"
            lb37.Text = "---"
            lb38.Text = "---"
            lb39.Text = "---"
            lb40.Text = "---"
            lb41.Text = "---"
            lb42.Text = "---"
            lb43.Text = "---"
            lb44.Text = "---"
            lb45.Text = "---"
            lb46.Text = "---"
            lb47.Text = "---"
            lb48.Text = "---"
            lb49.Text = "---"
            lb50.Text = "---"
            lb51.Text = "---"
            lb52.Text = "---"
            lb53.Text = "---"
            lb54.Text = "---"
            lb55.Text = "---"
            lb56.Text = "---"
            lb57.Text = "---"
            lb58.Text = "---"
            lb59.Text = "---"
            lb60.Text = "---"
            lb61.Text = "---"
            lb62.Text = "---"
            lb63.Text = "---"
            lb64.Text = "---"
            lb65.Text = "---"
            lb66.Text = "---"
            lb67.Text = "---"
            lb68.Text = "---"
            ' Disabling the buttons and returning early keeps old readings and Set actions from
            ' being used while the data source is in error or mismatched.
            SetBtnEnabled(False)
            Return
        End If

        ' Called on every good tick, not only when the state changes, so the buttons come back on
        ' the first tick after the error condition clears.
        SetBtnEnabled(True)

        ' Labels lb1 to lb48 follow one pattern: label n takes its high word from index 2n-1 and
        ' its low word from index 2n-2. For example, lb5 uses indices 9 and 8, and lb48 uses 95
        ' and 94.
        TempLabelShowText(lb1, 1, 0)
        TempLabelShowText(lb2, 3, 2)
        TempLabelShowText(lb3, 5, 4)
        TempLabelShowText(lb4, 7, 6)
        TempLabelShowText(lb5, 9, 8)
        TempLabelShowText(lb6, 11, 10)
        TempLabelShowText(lb7, 13, 12)
        TempLabelShowText(lb8, 15, 14)
        TempLabelShowText(lb9, 17, 16)
        TempLabelShowText(lb10, 19, 18)
        TempLabelShowText(lb11, 21, 20)
        TempLabelShowText(lb12, 23, 22)
        TempLabelShowText(lb13, 25, 24)
        TempLabelShowText(lb14, 27, 26)
        TempLabelShowText(lb15, 29, 28)
        TempLabelShowText(lb16, 31, 30)
        TempLabelShowText(lb17, 33, 32)
        TempLabelShowText(lb18, 35, 34)
        TempLabelShowText(lb19, 37, 36)
        TempLabelShowText(lb20, 39, 38)
        TempLabelShowText(lb21, 41, 40)
        TempLabelShowText(lb22, 43, 42)
        TempLabelShowText(lb23, 45, 44)
        TempLabelShowText(lb24, 47, 46)
        TempLabelShowText(lb25, 49, 48)
        TempLabelShowText(lb26, 51, 50)
        TempLabelShowText(lb27, 53, 52)
        TempLabelShowText(lb28, 55, 54)
        TempLabelShowText(lb29, 57, 56)
        TempLabelShowText(lb30, 59, 58)
        TempLabelShowText(lb31, 61, 60)
        TempLabelShowText(lb32, 63, 62)
        TempLabelShowText(lb33, 65, 64)
        TempLabelShowText(lb34, 67, 66)
        TempLabelShowText(lb35, 69, 68)
        TempLabelShowText(lb36, 71, 70)
        TempLabelShowText(lb37, 73, 72)
        TempLabelShowText(lb38, 75, 74)
        TempLabelShowText(lb39, 77, 76)
        TempLabelShowText(lb40, 79, 78)
        TempLabelShowText(lb41, 81, 80)
        TempLabelShowText(lb42, 83, 82)
        TempLabelShowText(lb43, 85, 84)
        TempLabelShowText(lb44, 87, 86)
        TempLabelShowText(lb45, 89, 88)
        TempLabelShowText(lb46, 91, 90)
        TempLabelShowText(lb47, 93, 92)
        TempLabelShowText(lb48, 95, 94)
        ' lb65 to lb68 continue directly after lb48's pair and read indices 97/96, 99/98, 101/100
        ' and 103/102. Labels lb49 to lb64 are not written by this branch.
        TempLabelShowText(lb65, 97, 96)
        TempLabelShowText(lb66, 99, 98)
        TempLabelShowText(lb67, 101, 100)
        TempLabelShowText(lb68, 103, 102)

    End Sub

    ''' <summary>
    ''' Builds one 32-bit reading from two BmuNTCData entries and shows it on the label. The value
    ''' at hIndex is the upper 16 bits and the value at lInxex is the lower 16 bits.
    ''' </summary>
    Private Sub TempLabelShowText(ByRef lb As Label, ByVal hIndex As UInt16, ByVal lInxex As UInt16)
        ' The sum is computed as a Double and then narrowed to UInt32 (an implicit conversion,
        ' which needs Option Strict Off). For example, a high word of 1 and a low word of 500 give
        ' 1 × 65536 + 500 = 66036. With both words at their 16-bit maximum of 65535, the result is
        ' 65535 × 65536 + 65535 = 4294967295, the largest UInt32.
        Dim vsInt As UInt32 = BmuNTCData(hIndex) * 65536.0 + BmuNTCData(lInxex)

        ' The value with every bit set, both words at 65535, is shown as the marker "+ + +"
        ' instead of a number. Every other value is shown as its decimal digits.
        If vsInt = 4294967295.0 Then
            lb.Text = "+ + +"
        Else
            ' The UInt32 is converted implicitly to its decimal string, with no scaling or unit
            ' applied.
            lb.Text = vsInt
        End If

    End Sub

    ''' <summary>
    ''' Switches the 68 per-sensor Set buttons and the ten group buttons Button71 to Button80
    ''' together, so the whole screen is usable or not usable as one. Button88 is not switched here
    ''' and keeps its own state.
    ''' </summary>
    Private Sub SetBtnEnabled(ByVal isEnabled As Boolean)
        btn1.Enabled = isEnabled
        btn2.Enabled = isEnabled
        btn3.Enabled = isEnabled
        btn4.Enabled = isEnabled
        btn5.Enabled = isEnabled
        btn6.Enabled = isEnabled
        btn7.Enabled = isEnabled
        btn8.Enabled = isEnabled
        btn9.Enabled = isEnabled
        btn10.Enabled = isEnabled
        btn11.Enabled = isEnabled
        btn12.Enabled = isEnabled
        btn13.Enabled = isEnabled
        btn14.Enabled = isEnabled
        btn15.Enabled = isEnabled
        btn16.Enabled = isEnabled
        btn17.Enabled = isEnabled
        btn18.Enabled = isEnabled
        btn19.Enabled = isEnabled
        btn20.Enabled = isEnabled
        btn21.Enabled = isEnabled
        btn22.Enabled = isEnabled
        btn23.Enabled = isEnabled
        btn24.Enabled = isEnabled
        btn25.Enabled = isEnabled
        btn26.Enabled = isEnabled
        btn27.Enabled = isEnabled
        btn28.Enabled = isEnabled
        btn29.Enabled = isEnabled
        btn30.Enabled = isEnabled
        btn31.Enabled = isEnabled
        btn32.Enabled = isEnabled
        btn33.Enabled = isEnabled
        btn34.Enabled = isEnabled
        btn35.Enabled = isEnabled
        btn36.Enabled = isEnabled
        btn37.Enabled = isEnabled
        btn38.Enabled = isEnabled
        btn39.Enabled = isEnabled
        btn40.Enabled = isEnabled
        btn41.Enabled = isEnabled
        btn42.Enabled = isEnabled
        btn43.Enabled = isEnabled
        btn44.Enabled = isEnabled
        btn45.Enabled = isEnabled
        btn46.Enabled = isEnabled
        btn47.Enabled = isEnabled
        btn48.Enabled = isEnabled
        btn49.Enabled = isEnabled
        btn50.Enabled = isEnabled
        btn51.Enabled = isEnabled
        btn52.Enabled = isEnabled
        btn53.Enabled = isEnabled
        btn54.Enabled = isEnabled
        btn55.Enabled = isEnabled
        btn56.Enabled = isEnabled
        btn57.Enabled = isEnabled
        btn58.Enabled = isEnabled
        btn59.Enabled = isEnabled
        btn60.Enabled = isEnabled
        btn61.Enabled = isEnabled
        btn62.Enabled = isEnabled
        btn63.Enabled = isEnabled
        btn64.Enabled = isEnabled
        btn65.Enabled = isEnabled
        btn66.Enabled = isEnabled
        btn67.Enabled = isEnabled
        btn68.Enabled = isEnabled
        Button71.Enabled = isEnabled
        Button72.Enabled = isEnabled
        Button73.Enabled = isEnabled
        Button74.Enabled = isEnabled
        Button75.Enabled = isEnabled
        Button76.Enabled = isEnabled
        Button77.Enabled = isEnabled
        Button78.Enabled = isEnabled
        Button79.Enabled = isEnabled
        Button80.Enabled = isEnabled
    End Sub

    ''' <summary>
    ''' Gives the 68 per-sensor buttons one shared caption. Linguister captions the group buttons
    ''' and Button88 directly, one by one.
    ''' </summary>
    Private Sub SetBtnShowText(ByVal text As String)
        btn1.Text = text
        btn2.Text = text
        btn3.Text = text
        btn4.Text = text
        btn5.Text = text
        btn6.Text = text
        btn7.Text = text
        btn8.Text = text
        btn9.Text = text
        btn10.Text = text
        btn11.Text = text
        btn12.Text = text
        btn13.Text = text
        btn14.Text = text
        btn15.Text = text
        btn16.Text = text
        btn17.Text = text
        btn18.Text = text
        btn19.Text = text
        btn20.Text = text
        btn21.Text = text
        btn22.Text = text
        btn23.Text = text
        btn24.Text = text
        btn25.Text = text
        btn26.Text = text
        btn27.Text = text
        btn28.Text = text
        btn29.Text = text
        btn30.Text = text
        btn31.Text = text
        btn32.Text = text
        btn33.Text = text
        btn34.Text = text
        btn35.Text = text
        btn36.Text = text
        btn37.Text = text
        btn38.Text = text
        btn39.Text = text
        btn40.Text = text
        btn41.Text = text
        btn42.Text = text
        btn43.Text = text
        btn44.Text = text
        btn45.Text = text
        btn46.Text = text
        btn47.Text = text
        btn48.Text = text
        btn49.Text = text
        btn50.Text = text
        btn51.Text = text
        btn52.Text = text
        btn53.Text = text
        btn54.Text = text
        btn55.Text = text
        btn56.Text = text
        btn57.Text = text
        btn58.Text = text
        btn59.Text = text
        btn60.Text = text
        btn61.Text = text
        btn62.Text = text
        btn63.Text = text
        btn64.Text = text
        btn65.Text = text
        btn66.Text = text
        btn67.Text = text
        btn68.Text = text
    End Sub

    ''' <summary>
    ''' ReadJZData is cleared before the values are saved. The up-down values are copied to the
    ''' Shared fields on every close, whatever the close reason, so edits made without pressing a
    ''' Set button are still kept for the next opening.
    ''' </summary>
    Private Sub frmAdjust_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub

    ''' <summary>
    ''' Picks captions from the global Language value. Only the simplified and traditional Chinese
    ''' values get Chinese text; any other value, including one added to _Language later, falls
    ''' through to English.
    ''' </summary>
    Private Sub Linguister()

        If Language = _Language.简体中文 Then

            Me.GroupBox1.Text = "数据校准"
            Me.GroupBox2.Text = "温度传感器1-16"
            Me.GroupBox3.Text = "温度传感器17-32"
            Me.GroupBox4.Text = "温度传感器33-48"
            Me.GroupBox5.Text = "温度传感器49-64"
            Me.GroupBox6.Text = "温度传感器65-68"
            ' The group buttons come in pairs: the odd-numbered button of each pair (71, 73, 75,
            ' 77, 79) gets the "default" caption and the even-numbered one the "set all" caption.
            ' There is one pair for each of the five sensor groups captioned just above.
            Me.Button71.Text = "恢复默认"
            Me.Button72.Text = "一键设置"
            Me.Button73.Text = "恢复默认"
            Me.Button74.Text = "一键设置"
            Me.Button75.Text = "恢复默认"
            Me.Button76.Text = "一键设置"
            Me.Button77.Text = "恢复默认"
            Me.Button78.Text = "一键设置"
            Me.Button79.Text = "恢复默认"
            Me.Button80.Text = "一键设置"
            ' Sets the caption of all 68 per-sensor buttons through SetBtnShowText rather than
            ' line by line.
            SetBtnShowText(("设置"))
            ' Button88 has a caption of its own and is not among the buttons that SetBtnEnabled
            ' switches.
            Me.Button88.Text = "恢复默认校准值"

        ElseIf Language = _Language.繁体中文 Then

            Me.GroupBox1.Text = "數據校準"
            Me.GroupBox2.Text = "溫度傳感器1-16"
            Me.GroupBox3.Text = "溫度傳感器17-32"
            Me.GroupBox4.Text = "溫度傳感器33-48"
            Me.GroupBox5.Text = "溫度傳感器49-64"
            Me.GroupBox6.Text = "溫度傳感器65-68"
            Me.Button71.Text = "恢復默認"
            Me.Button72.Text = "一鍵設置"
            Me.Button73.Text = "恢復默認"
            Me.Button74.Text = "一鍵設置"
            Me.Button75.Text = "恢復默認"
            Me.Button76.Text = "一鍵設置"
            Me.Button77.Text = "恢復默認"
            Me.Button78.Text = "一鍵設置"
            Me.Button79.Text = "恢復默認"
            Me.Button80.Text = "一鍵設置"
            SetBtnShowText(("設置"))
            Me.Button88.Text = "恢復默認校準值"

        Else

            Me.GroupBox1.Text = "Data Adjust"
            Me.GroupBox2.Text = "Temp. Sensors 1-16"
            Me.GroupBox3.Text = "Temp. Sensors 17-32"
            Me.GroupBox4.Text = "Temp. Sensors 33-48"
            Me.GroupBox5.Text = "Temp. Sensors 49-64"
            Me.GroupBox6.Text = "Temp. Sensors 65-68"
            Me.Button71.Text = "Default"
            Me.Button72.Text = "Set All"
            Me.Button73.Text = "Default"
            Me.Button74.Text = "Set All"
            Me.Button75.Text = "Default"
            Me.Button76.Text = "Set All"
            Me.Button77.Text = "Default"
            Me.Button78.Text = "Set All"
            Me.Button79.Text = "Default"
            Me.Button80.Text = "Set All"
            SetBtnShowText(("Set"))
            Me.Button88.Text = "Restore default calibration"

        End If

    End Sub

    ''' <summary>
    ''' Copies the Shared Double fields into the up-down controls, numUpDownN from Temp_SensorN. The
    ''' implicit Double to Decimal conversion is followed by the NumericUpDown.Value setter, which
    ''' throws ArgumentOutOfRangeException for a value outside the control's Minimum..Maximum. Every
    ''' stored value, the 10000.0 start value included, must therefore fit each control's range, or
    ''' the form's Load fails.
    ''' </summary>
    Private Sub LoadXSValue()
        Me.numUpDown1.Value = Temp_Sensor1
        Me.numUpDown2.Value = Temp_Sensor2
        Me.numUpDown3.Value = Temp_Sensor3
        Me.numUpDown4.Value = Temp_Sensor4
        Me.numUpDown5.Value = Temp_Sensor5
        Me.numUpDown6.Value = Temp_Sensor6
        Me.numUpDown7.Value = Temp_Sensor7
        Me.numUpDown8.Value = Temp_Sensor8
        Me.numUpDown9.Value = Temp_Sensor9
        Me.numUpDown10.Value = Temp_Sensor10
        Me.numUpDown11.Value = Temp_Sensor11
        Me.numUpDown12.Value = Temp_Sensor12
        Me.numUpDown13.Value = Temp_Sensor13
        Me.numUpDown14.Value = Temp_Sensor14
        Me.numUpDown15.Value = Temp_Sensor15
        Me.numUpDown16.Value = Temp_Sensor16
        Me.numUpDown17.Value = Temp_Sensor17
        Me.numUpDown18.Value = Temp_Sensor18
        Me.numUpDown19.Value = Temp_Sensor19
        Me.numUpDown20.Value = Temp_Sensor20
        Me.numUpDown21.Value = Temp_Sensor21
        Me.numUpDown22.Value = Temp_Sensor22
        Me.numUpDown23.Value = Temp_Sensor23
        Me.numUpDown24.Value = Temp_Sensor24
        Me.numUpDown25.Value = Temp_Sensor25
        Me.numUpDown26.Value = Temp_Sensor26
        Me.numUpDown27.Value = Temp_Sensor27
        Me.numUpDown28.Value = Temp_Sensor28
        Me.numUpDown29.Value = Temp_Sensor29
        Me.numUpDown30.Value = Temp_Sensor30
        Me.numUpDown31.Value = Temp_Sensor31
        Me.numUpDown32.Value = Temp_Sensor32
        Me.numUpDown33.Value = Temp_Sensor33
        Me.numUpDown34.Value = Temp_Sensor34
        Me.numUpDown35.Value = Temp_Sensor35
        Me.numUpDown36.Value = Temp_Sensor36
        Me.numUpDown37.Value = Temp_Sensor37
        Me.numUpDown38.Value = Temp_Sensor38
        Me.numUpDown39.Value = Temp_Sensor39
        Me.numUpDown40.Value = Temp_Sensor40
        Me.numUpDown41.Value = Temp_Sensor41
        Me.numUpDown42.Value = Temp_Sensor42
        Me.numUpDown43.Value = Temp_Sensor43
        Me.numUpDown44.Value = Temp_Sensor44
        Me.numUpDown45.Value = Temp_Sensor45
        Me.numUpDown46.Value = Temp_Sensor46
        Me.numUpDown47.Value = Temp_Sensor47
        Me.numUpDown48.Value = Temp_Sensor48
        Me.numUpDown49.Value = Temp_Sensor49
        Me.numUpDown50.Value = Temp_Sensor50
        Me.numUpDown51.Value = Temp_Sensor51
        Me.numUpDown52.Value = Temp_Sensor52
        Me.numUpDown53.Value = Temp_Sensor53
        Me.numUpDown54.Value = Temp_Sensor54
        Me.numUpDown55.Value = Temp_Sensor55
        Me.numUpDown56.Value = Temp_Sensor56
        Me.numUpDown57.Value = Temp_Sensor57
        Me.numUpDown58.Value = Temp_Sensor58
        Me.numUpDown59.Value = Temp_Sensor59
        Me.numUpDown60.Value = Temp_Sensor60
        Me.numUpDown61.Value = Temp_Sensor61
        Me.numUpDown62.Value = Temp_Sensor62
        Me.numUpDown63.Value = Temp_Sensor63
        Me.numUpDown64.Value = Temp_Sensor64
        Me.numUpDown65.Value = Temp_Sensor65
        Me.numUpDown66.Value = Temp_Sensor66
        Me.numUpDown67.Value = Temp_Sensor67
        Me.numUpDown68.Value = Temp_Sensor68
    End Sub

    ''' <summary>
    ''' Copies each up-down control's Decimal value back into its Shared Double field, the reverse
    ''' of LoadXSValue. Only the in-memory fields change here; nothing is sent or written elsewhere
    ''' by this method. Values with more digits than a Double holds come back rounded on the next
    ''' load.
    ''' </summary>
    Private Sub SaveXSValue()
        Temp_Sensor1 = Me.numUpDown1.Value
        Temp_Sensor2 = Me.numUpDown2.Value
        Temp_Sensor3 = Me.numUpDown3.Value
        Temp_Sensor4 = Me.numUpDown4.Value
        Temp_Sensor5 = Me.numUpDown5.Value
        Temp_Sensor6 = Me.numUpDown6.Value
        Temp_Sensor7 = Me.numUpDown7.Value
        Temp_Sensor8 = Me.numUpDown8.Value
        Temp_Sensor9 = Me.numUpDown9.Value
        Temp_Sensor10 = Me.numUpDown10.Value
        Temp_Sensor11 = Me.numUpDown11.Value
        Temp_Sensor12 = Me.numUpDown12.Value
        Temp_Sensor13 = Me.numUpDown13.Value
        Temp_Sensor14 = Me.numUpDown14.Value
        Temp_Sensor15 = Me.numUpDown15.Value
        Temp_Sensor16 = Me.numUpDown16.Value
        Temp_Sensor17 = Me.numUpDown17.Value
        Temp_Sensor18 = Me.numUpDown18.Value
        Temp_Sensor19 = Me.numUpDown19.Value
        Temp_Sensor20 = Me.numUpDown20.Value
        Temp_Sensor21 = Me.numUpDown21.Value
        Temp_Sensor22 = Me.numUpDown22.Value
        Temp_Sensor23 = Me.numUpDown23.Value
        Temp_Sensor24 = Me.numUpDown24.Value
        Temp_Sensor25 = Me.numUpDown25.Value
        Temp_Sensor26 = Me.numUpDown26.Value
        Temp_Sensor27 = Me.numUpDown27.Value
        Temp_Sensor28 = Me.numUpDown28.Value
        Temp_Sensor29 = Me.numUpDown29.Value
        Temp_Sensor30 = Me.numUpDown30.Value
        Temp_Sensor31 = Me.numUpDown31.Value
        Temp_Sensor32 = Me.numUpDown32.Value
        Temp_Sensor33 = Me.numUpDown33.Value
        Temp_Sensor34 = Me.numUpDown34.Value
        Temp_Sensor35 = Me.numUpDown35.Value
        Temp_Sensor36 = Me.numUpDown36.Value
        Temp_Sensor37 = Me.numUpDown37.Value
        Temp_Sensor38 = Me.numUpDown38.Value
        Temp_Sensor39 = Me.numUpDown39.Value
        Temp_Sensor40 = Me.numUpDown40.Value
        Temp_Sensor41 = Me.numUpDown41.Value
        Temp_Sensor42 = Me.numUpDown42.Value
        Temp_Sensor43 = Me.numUpDown43.Value
        Temp_Sensor44 = Me.numUpDown44.Value
        Temp_Sensor45 = Me.numUpDown45.Value
        Temp_Sensor46 = Me.numUpDown46.Value
        Temp_Sensor47 = Me.numUpDown47.Value
        Temp_Sensor48 = Me.numUpDown48.Value
        Temp_Sensor49 = Me.numUpDown49.Value
        Temp_Sensor50 = Me.numUpDown50.Value
        Temp_Sensor51 = Me.numUpDown51.Value
        Temp_Sensor52 = Me.numUpDown52.Value
        Temp_Sensor53 = Me.numUpDown53.Value
        Temp_Sensor54 = Me.numUpDown54.Value
        Temp_Sensor55 = Me.numUpDown55.Value
        Temp_Sensor56 = Me.numUpDown56.Value
        Temp_Sensor57 = Me.numUpDown57.Value
        Temp_Sensor58 = Me.numUpDown58.Value
        Temp_Sensor59 = Me.numUpDown59.Value
        Temp_Sensor60 = Me.numUpDown60.Value
        Temp_Sensor61 = Me.numUpDown61.Value
        Temp_Sensor62 = Me.numUpDown62.Value
        Temp_Sensor63 = Me.numUpDown63.Value
        Temp_Sensor64 = Me.numUpDown64.Value
        Temp_Sensor65 = Me.numUpDown65.Value
        Temp_Sensor66 = Me.numUpDown66.Value
        Temp_Sensor67 = Me.numUpDown67.Value
        Temp_Sensor68 = Me.numUpDown68.Value
    End Sub

#End Region

End Class
