Imports NorleNix.Common
Imports NorleNix.SharedFun

' 电参量显示：S1/S2 电压、相位、频率，负载电流、功率、功率因数，同步差值，按 Monitor 枚举取自 RealTimeData。
Partial Public Class Frm_Power_880
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposed in Dispose only when disposing is True, and may be Nothing, which Dispose checks
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Drives Timer1_Tick. Load enables it and also calls the tick once directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Linguister captions this box with the 电参量显示 text.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label65, Label63 and Label71 receive the S2 phase angles of UB2, UA2 and UC2 from
    ''' Timer1_Tick.
    ''' </summary>
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label48, Label73, Label30, Label59, Label61, Label27 and Label29 show S2 values: UAB2,
    ''' frequency 2 (two decimals), UC2, UBC2, UCA2, UA2 and UB2. All of them except the frequency
    ''' are whole numbers.
    ''' </summary>
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    ''' <summary>
    ''' Linguister gives Label194 the same 相序 text as Label15.
    ''' </summary>
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    ''' <summary>
    ''' Linguister captions this box with the 负载 (load) text.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Label25 is the caption for average power factor. Label155, Label160, Label162 and Label158
    ''' show the phase A, phase C, average and phase B power factors, each with two decimals.
    ''' </summary>
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label72 is the caption for total kVA. Label153, Label151, Label149 and Label147 show total,
    ''' C, B and A apparent power, built from two registers.
    ''' </summary>
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label50 is the caption for total kvar. Label175, Label173, Label179 and Label177 show
    ''' reactive power for phase B, phase A, total and phase C.
    ''' </summary>
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label4 is the caption for total kW. Label167, Label169, Label171 and Label164 show active
    ''' power for phase B, phase C, total and phase A.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label64, Label66 and Label67 show the phase A, B and C currents with one decimal. Label54
    ''' shows Monitor.N线电流_880保留项 in the same format.
    ''' </summary>
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    ''' <summary>
    ''' Linguister captions this box with the 同步 (sync) text. The labels in this group show the
    ''' S1/S2/S3 differences.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Label124 and Label126 show the S2S3 and S1S3 phase differences. Label104 shows S1S2.
    ''' </summary>
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label103 is the S1S2 frequency difference and Label102 the S1S2 voltage difference. The
    ''' frequency difference has two decimals and the voltage difference is a whole number.
    ''' </summary>
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label135 shows the S1S3 frequency difference and Label137 the S2S3 one. Label106, Label105
    ''' and Label108 are the captions for phase, frequency and voltage difference.
    ''' </summary>
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label170 and Label172 show the S2S3 and S1S3 voltage differences as whole numbers.
    ''' </summary>
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' label38, label39 and label40 show the S1 phase angles of UA1, UB1 and UC1. label41 shows S1
    ''' frequency with two decimals.
    ''' </summary>
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents label41 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Val5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' label37, label36 and label35 show the S1 line voltages UCA1, UBC1 and UAB1. label32 to
    ''' label34 show UA1 to UC1.
    ''' </summary>
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Linguister sets Label15 to the 相序 (phase sequence) text.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt3 As System.Windows.Forms.Label
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    ''' <summary>
    ''' The label fields are declared without New, so InitializeComponent must run before Load or
    ''' Timer1_Tick touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The owned components go first and the base form after. Skipping MyBase.Dispose would leave
    ''' the form's own handle and controls undisposed.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub Frm_Power_880_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RMonitorConfig stays True only while this page is open, and FormClosed clears it.
        ' OnCommunicationSet and ComCmd.times are reset before the timer starts.
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        Timer1.Enabled = True
        Linguister()
        ' The direct call fills every label at once instead of leaving them blank until the first
        ' interval. Linguister runs before it, so captions and values appear together.
        Timer1_Tick(sender, e)
    End Sub

    ''' <summary>
    ''' HAT880 closes the open page whenever another tree node is chosen, so switching pages also
    ''' clears the flag.
    ''' </summary>
    Private Sub Frm_Power_880_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Each refresh uses three groups of parallel tables: plain values (Lbl/Idx/Pnt), phase angles
    ''' (LblPh/IdxPh) and two-register power (LblPw/IdxPw). Within a group, position i ties one
    ''' label to one RealTimeData entry.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '单寄存器量：小数位 -1 整数，1 为 0.1，2 为 0.01
        Dim Lbl() As Label = {label32, label33, label34, label35, label36, label37, label41, Label27, Label29, Label30, Label48, Label59, Label61, Label73,
                              Label64, Label66, Label67, Label54, Label155, Label158, Label160, Label162, Label102, Label170, Label172, Label103, Label137, Label135}
        Dim Idx() As Monitor = {Monitor.UA1, Monitor.UB1, Monitor.UC1, Monitor.UAB1, Monitor.UBC1, Monitor.UCA1, Monitor.频率1, Monitor.UA2, Monitor.UB2, Monitor.UC2, Monitor.UAB2, Monitor.UBC2, Monitor.UCA2, Monitor.频率2,
                                Monitor.A相电流, Monitor.B相电流, Monitor.C相电流, Monitor.N线电流_880保留项, Monitor.A相功率因数, Monitor.B相功率因数, Monitor.C相功率因数, Monitor.平均功率因数,
                                Monitor.S1S2电压差, Monitor.S2S3电压差, Monitor.S1S3电压差, Monitor.S1S2频率差, Monitor.S2S3频率差, Monitor.S1S3频率差}
        ' The 28 entries line up with Lbl and Idx. Frequencies (positions 6 and 13), power factors
        ' (18–21) and frequency differences (25–27) use 2, currents (14–17) use 1, and voltages
        ' and voltage differences use -1. A length mismatch throws IndexOutOfRange inside the
        ' loop.
        Dim Pnt() As Integer = {-1, -1, -1, -1, -1, -1, 2, -1, -1, -1, -1, -1, -1, 2, 1, 1, 1, 1, 2, 2, 2, 2, -1, -1, -1, 2, 2, 2}
        '相位
        Dim LblPh() As Label = {label38, label39, label40, Label63, Label65, Label71, Label104, Label124, Label126}
        ' Phase angles are not given a decimal count here. Each raw value goes through
        ' Frm_Power_880_2.GetValuePh, so this page and the accumulation page format phases the
        ' same way.
        Dim IdxPh() As Monitor = {Monitor.UA1相位, Monitor.UB1相位, Monitor.UC1相位, Monitor.UA2相位, Monitor.UB2相位, Monitor.UC2相位, Monitor.S1S2相位差, Monitor.S2S3相位差, Monitor.S1S3相位差}
        '功率：低位、高位两个寄存器，单位 0.1
        Dim LblPw() As Label = {Label164, Label167, Label169, Label171, Label173, Label175, Label177, Label179, Label147, Label149, Label151, Label153}
        ' Only the low-word members are listed. The high word is read at IdxPw(i) + 1, which
        ' requires each 高位 member to follow its 低位 member in Monitor.
        Dim IdxPw() As Monitor = {Monitor.A相有功功率低位, Monitor.B相有功功率低位, Monitor.C相有功功率低位, Monitor.总有功功率低位, Monitor.A相无功功率低位, Monitor.B相无功功率低位, Monitor.C相无功功率低位, Monitor.总无功功率低位,
                                  Monitor.A相视在功率低位, Monitor.B相视在功率低位, Monitor.C相视在功率低位, Monitor.总视在功率低位}

        '通讯错误或型号不符时隐藏数值，同累计数据页
        Dim Show As Boolean = Not (ComData_Err Or Com_Err Or ContrMonitorName <> ContrConfigName)
        ' Visibility is set on all 49 labels before the early return. Hidden labels keep their old
        ' text, but values are rewritten in the same tick that makes them visible again, so stale
        ' numbers never show.
        For Each l As Label In Lbl.Concat(LblPh).Concat(LblPw)
            l.Visible = Show
        Next
        If Not Show Then Return
        For i = 0 To Lbl.Length - 1
            ' RealTimeData is indexed by the Monitor value. GetMonitorValue turns the raw entry
            ' into text with the decimal count from Pnt.
            Lbl(i).Text = GetMonitorValue(RealTimeData(Idx(i)), Pnt(i))
        Next
        For i = 0 To LblPh.Length - 1
            LblPh(i).Text = Frm_Power_880_2.GetValuePh(RealTimeData(IdxPh(i)))
        Next
        For i = 0 To LblPw.Length - 1
            ' High word × 65536 plus low word gives the raw value, and Cint32 gives it a sign
            ' before the division by 10. For example, high 0 and low 1234 show as "123.4".
            LblPw(i).Text = Format(Cint32(RealTimeData(IdxPw(i) + 1) * 65536.0 + RealTimeData(IdxPw(i))) / 10, "0.0")
        Next
    End Sub

    ''' <summary>
    ''' The 12 controls and the three string arrays are parallel. GetLanString takes position i from
    ''' the array for the current language, so Label15 and Label194 both get the phase sequence
    ''' text.
    ''' </summary>
    Private Sub Linguister()
        Dim Ctl() As Control = {GroupBox2, GroupBox6, GroupBox4, Label15, Label194, Label4, Label50, Label72, Label25, Label108, Label105, Label106}
        Dim Str_C() As String = {"电参量显示", "负载", "同步", "相序", "相序", "总有功功率", "总无功功率", "总视在功率", "平均功率因数", "电压差", "频率差", "相位差"}
        Dim Str_TW() As String = {"電參量顯示", "負載", "同步", "相序", "相序", "總有功功率", "總無功功率", "總視在功率", "平均功率因數", "電壓差", "頻率差", "相位差"}
        Dim Str_E() As String = {"Electricity quantity", "Load", "Sync", "Phase", "Phase", "Total kW", "Total kvar", "Total kVA", "Average PF", "Volt. Diff.", "Freq. Diff.", "Phase Diff."}
        For i = 0 To Ctl.Length - 1
            Ctl(i).Text = GetLanString(i, Str_C, Str_TW, Str_E)
        Next
    End Sub
End Class
