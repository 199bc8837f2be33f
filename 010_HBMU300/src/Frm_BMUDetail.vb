' A detail window that starts and stops a shared monitoring job. Load raises the two ComCmd flags
' that start configuration monitoring and detail-data reading, and FormClosed lowers the same two
' flags. Load also groups the 65 checkboxes into arrays, localises labels and tooltips, and seeds
' the threshold controls from shared values. It then enables Timer1 and calls its tick handler
' once, so the first refresh does not wait for the timer interval.
Imports NorleNix.Common

Partial Public Class Frm_BMUDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that Handles clauses elsewhere in this partial class
    ''' can bind to their events.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox

    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents CheckBox66 As System.Windows.Forms.CheckBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents CheckBox67 As System.Windows.Forms.CheckBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button

    ''' <summary>
    ''' 窗体关闭时，终止当前模块监视工作
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_BMUDetail_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This clears the two flags raised in Load. If either stayed True, the work it enables
        ' would carry on after the window has closed.
        ComCmd.RMonitorConfig = False '终止设置上设工作
        ComCmd.RdetailData = False    '终止读取数据工作
    End Sub
    ''' <summary>
    ''' 初始化
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_BMUDetail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Each block holds sixteen controls in numeric order, so an index maps to a fixed box. For
        ' example, checkBoxs17_32(0) is CheckBox17 and checkBoxs17_32(15) is CheckBox32.
        Me.checkBoxs1_16 = New CheckBox() {Me.CheckBox1, Me.CheckBox2, Me.CheckBox3, Me.CheckBox4, Me.CheckBox5, Me.CheckBox6, Me.CheckBox7, Me.CheckBox8, Me.CheckBox9, Me.CheckBox10, Me.CheckBox11, Me.CheckBox12, Me.CheckBox13 _
                                             , Me.CheckBox14, Me.CheckBox15, Me.CheckBox16}
        Me.checkBoxs17_32 = New CheckBox() {Me.CheckBox17, Me.CheckBox18, Me.CheckBox19, Me.CheckBox20, Me.CheckBox21, Me.CheckBox22, Me.CheckBox23, Me.CheckBox24, Me.CheckBox25, Me.CheckBox26, Me.CheckBox27, Me.CheckBox28, Me.CheckBox29 _
                                             , Me.CheckBox30, Me.CheckBox31, Me.CheckBox32}
        Me.checkBoxs33_48 = New CheckBox() {Me.CheckBox33, Me.CheckBox34, Me.CheckBox35, Me.CheckBox36, Me.CheckBox37, Me.CheckBox38, Me.CheckBox39, Me.CheckBox40, Me.CheckBox41, Me.CheckBox42, Me.CheckBox43, Me.CheckBox44, Me.CheckBox45 _
                                             , Me.CheckBox46, Me.CheckBox47, Me.CheckBox48}
        Me.checkBoxs49_64 = New CheckBox() {Me.CheckBox49, Me.CheckBox50, Me.CheckBox51, Me.CheckBox52, Me.CheckBox53, Me.CheckBox54, Me.CheckBox55, Me.CheckBox56, Me.CheckBox57, Me.CheckBox58, Me.CheckBox59, Me.CheckBox60, Me.CheckBox61 _
                                              , Me.CheckBox62, Me.CheckBox63, Me.CheckBox64}

        ' The same 64 controls sit in one array, so CheckBox n is at index n−1 (CheckBox33 at 32).
        ' The arrays hold references, so a change made through one array shows through the others.
        Me.checkBoxs1_64 = New CheckBox() {Me.CheckBox1, Me.CheckBox2, Me.CheckBox3, Me.CheckBox4, Me.CheckBox5, Me.CheckBox6, Me.CheckBox7, Me.CheckBox8, Me.CheckBox9, Me.CheckBox10, Me.CheckBox11, Me.CheckBox12, Me.CheckBox13 _
                                             , Me.CheckBox14, Me.CheckBox15, Me.CheckBox16, Me.CheckBox17, Me.CheckBox18, Me.CheckBox19, Me.CheckBox20, Me.CheckBox21, Me.CheckBox22, Me.CheckBox23, Me.CheckBox24, Me.CheckBox25, Me.CheckBox26 _
                                             , Me.CheckBox27, Me.CheckBox28, Me.CheckBox29, Me.CheckBox30, Me.CheckBox31, Me.CheckBox32, Me.CheckBox33, Me.CheckBox34, Me.CheckBox35, Me.CheckBox36, Me.CheckBox37, Me.CheckBox38, Me.CheckBox39 _
                                             , Me.CheckBox40, Me.CheckBox41, Me.CheckBox42, Me.CheckBox43, Me.CheckBox44, Me.CheckBox45, Me.CheckBox46, Me.CheckBox47, Me.CheckBox48, Me.CheckBox49, Me.CheckBox50, Me.CheckBox51, Me.CheckBox52 _
                                 , Me.CheckBox53, Me.CheckBox54, Me.CheckBox55, Me.CheckBox56, Me.CheckBox57, Me.CheckBox58, Me.CheckBox59, Me.CheckBox60, Me.CheckBox61, Me.CheckBox62, Me.CheckBox63, Me.CheckBox64}
        ' CheckBox65 stands alone in a one-element array, apart from the 64-box grid.
        Me.checkBoxs1 = New CheckBox() {Me.CheckBox65}

        ' The flags are raised before SetUI and before the first timer tick, so reading is already
        ' switched on when the initial refresh runs.
        ComCmd.RMonitorConfig = True    '开始读取
        ComCmd.RdetailData = True
        ' These counters are reset each time the window opens, so values left by a previous
        ' session are not reused.
        ComCmd.OnCommunicationSet = False '是否设置上线
        ComCmd.times = 0
        SetUI()
        Linguister() '多语言切换
        ' This marks the next refresh as the first one, which per its comment must assign the
        ' initial values.
        refFirst = True '第一次进入需要赋值
        ' Language 0 selects the Chinese text and 1 selects English. Any other value leaves
        ' tipStr1 and tipStr2 as they were before Load.
        If NorleNix.Common.Language = 0 Then
            tipStr1 = "指当前电芯的电压减去最小电芯的电压的值大于设置的电压阈值"
            tipStr2 = "指当前电芯的温度减去最小电芯的温度的值大于设置的温度阈值"
        ElseIf NorleNix.Common.Language = 1 Then
            tipStr1 = "Refers to the voltage of the current cell minus the voltage of the smallest cell being greater than the set voltage threshold"
            tipStr2 = "Refers to the value of the current cell temperature minus the minimum cell temperature greater than the set temperature threshold"
        End If
        ' The tooltips explain the voltage and temperature difference thresholds, each measured
        ' against the minimum cell.
        toolTip1.SetToolTip(Label61, tipStr1)
        toolTip2.SetToolTip(Label62, tipStr2)
        ' The custom-threshold checkboxes reflect the shared settings before the numeric fields
        ' are filled.
        CheckBox66.Checked = CustomOverallVDIsCheck
        CheckBox67.Checked = CustomOverallTDIsCheck

        ' Voltage thresholds are scaled by 1000 for display, so 0.05 shows as 50.
        ' NumericUpDown.Value throws if the result falls outside the control's Minimum–Maximum
        ' range.
        NumericUpDown9.Value = OverallVD * 1000
        NumericUpDown11.Value = CustomOverallVD * 1000
        ' Temperature thresholds are shown unscaled, unlike the voltage ones above.
        NumericUpDown10.Value = OverallTD
        NumericUpDown12.Value = CustomOverallTD
        ' This selects the second item, so ComboBox4 must already hold at least two items or the
        ' assignment throws.
        ComboBox4.SelectedIndex = 1
        ' KeyPreview lets the form receive key events before the focused control does.
        Me.KeyPreview = True
        ' The timer is enabled first, and then the tick handler is called directly, reusing Load's
        ' sender and e, so data is read at once rather than after one interval.
        Timer1.Enabled = True '实时数据读取打开
        Timer1_Tick(sender, e)
    End Sub
    ''' <summary>
    ''' 事件监护
    ''' </summary>
    ''' <param name="KeyCode"></param>
    ''' <param name="Shift"></param>
    ''' <remarks></remarks>
    Private Sub Frm_BMUDetail_KeyDown(ByVal KeyCode As Integer, ByVal Shift As Integer)
        If KeyCode = Keys.Enter Then
            MsgBox("执行回车键操作")
        End If
    End Sub

End Class
