' Declares the controls of a designer-managed Windows Forms window, plus fields that hold fault
' alarm text for three alarm levels and three parallel translation tables. The tables are
' Simplified Chinese, Traditional Chinese and English, and each gives a display text for every
' programmable input, programmable output, relay input and alarm state. Being a Partial Class,
' everything here merges with the rest of Frm_BAUData into one type. The form's other parts
' therefore share these fields directly. The components container is the designer's holder for
' non-visual components.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BAUData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend and WithEvents, so any code in the assembly can reach it and
    ''' Handles clauses can bind to its events. Assigning a different control to the field moves
    ''' those handlers onto the new instance. Each field stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label112 As Label
    ''' <summary>
    ''' PictureBoxIn4 and LabelIn4 share the number 4 with each other, as the other In- and
    ''' Out-named labels share numbers with nearby buttons. The digits in the names, not declaration
    ''' position, are what set them apart.
    ''' </summary>
    Friend WithEvents PictureBoxIn4 As PictureBox
    Friend WithEvents LabelIn4 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents PictureBox14 As PictureBox
    ''' <summary>
    ''' Buttons come in A and B pairs numbered 8, 9 and 10, the same numbers carried by LabelOut8 to
    ''' LabelOut10 declared just below. The pairs are declared out of numeric order.
    ''' </summary>
    Friend WithEvents BtnB_9 As Button
    Friend WithEvents BtnA_9 As Button
    Friend WithEvents BtnB_8 As Button
    Friend WithEvents BtnA_8 As Button
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents BtnB_10 As Button
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents BtnA_10 As Button
    Friend WithEvents LabelOut9 As Label
    Friend WithEvents LabelOut8 As Label
    Friend WithEvents LabelOut10 As Label
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents LabelIn12 As Label
    Friend WithEvents LabelIn8 As Label
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents LabelIn9 As Label
    Friend WithEvents LabelIn11 As Label
    Friend WithEvents LabelIn5 As Label
    Friend WithEvents LabelIn7 As Label
    Friend WithEvents LabelIn10 As Label
    Friend WithEvents LabelIn6 As Label
    ''' <summary>
    ''' GroupBox15 and the labels after it are declared in no numeric sequence. A renamed or removed
    ''' control must be changed wherever its field name is used, since the name is the only link.
    ''' </summary>
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label70 As Label

    ''' <summary>
    ''' There is one string list per fault alarm level, 1 to 3. They are declared without New, so
    ''' each is Nothing until assigned, and calling Add or Count on one before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private ListLv1FaultAlarmStr As List(Of String)
    Private ListLv2FaultAlarmStr As List(Of String)
    Private ListLv3FaultAlarmStr As List(Of String)

    ''' <summary>
    ''' These are per-level alarm strings kept beside the lists. As String fields they start as
    ''' Nothing, so code that reads them before assignment has to allow for that.
    ''' </summary>
    Private Labellv1FaultAlarm As String
    Private Labellv2FaultAlarm As String
    Private Labellv3FaultAlarm As String

    ''' <summary>
    ''' One text per UseStr member, in the enum's order.
    ''' </summary>
    Private UseStr_C() As String = {"可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "可编程输入口5", "可编程输入口6", "可编程输入口7", "可编程输入口8", "可编程输入口9", "可编程输入口10", "可编程输入口11", "可编程输入口12", "主正继电器闭合输入", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "可编程输出口7", "可编程输出口8", "可编程输出口9", "可编程输出口10", "一级故障报警", "二级故障报警", "三级故障报警", "无报警"}
    ''' <summary>
    ''' This is the Traditional Chinese counterpart of the Simplified Chinese table above. Both hold
    ''' 27 entries in the same order, so one index picks the same meaning in either. Entries 0 to 11
    ''' are programmable inputs 1 to 12, 12 is the main positive relay closed input, 13 to 22 are
    ''' programmable outputs 1 to 10, 23 to 25 are fault alarm levels 1 to 3, and 26 is no alarm.
    ''' </summary>
    Private UseStr_TW() As String = {"可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "可編程輸入口5", "可編程輸入口6", "可編程輸入口7", "可編程輸入口8", "可編程輸入口9", "可編程輸入口10", "可編程輸入口11", "可編程輸入口12", "主正繼電器閉合輸入", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "可編程輸出口8", "可編程輸出口9", "可編程輸出口10", "一級故障報警", "二級故障報警", "三級故障報警", "無報警"}
    ''' <summary>
    ''' The English table has the same 27 slots. For example, output 5 sits at 13 + 4 = 17 and the
    ''' level 2 fault alarm at 23 + 1 = 24 in all three arrays. A new entry must go at the same
    ''' position in every table, or lookups by a shared index pick the wrong text or run past the
    ''' end of a shorter array.
    ''' </summary>
    Private UseStr_E() As String = {"Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "Input 6", "Input 7", "Input 8", "Input 9", "Input 10", "Input 11", "Input 12", "Main Positive Relay Closed", "Output 1", "Output 2", "Output 3", "Output 4", "Output 5", "Output 6", "Output 7", "Output 8", "Output 9", "Output 10", "Level 1 Fault Alarm", "Level 2 Fault Alarm", "Level 3 Fault Alarm", "No Alarm"}

End Class
