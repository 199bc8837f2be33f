' Edits a protection settings block through combo boxes and EditConfig_ fields, arranged in group
' boxes and panels. Values move between the controls and storage through ReadValue and WriteValue.
' Loading the form reads, closing it writes, and a change in its Enabled state does one or the
' other depending on a shared flag. BigConfig_2500 is Shared, so every instance of the form sees
' the same block.
Imports System.Windows.Forms

Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that Handles clauses can bind to their events.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_0 As UserControl.EditConfig_
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As UserControl.MyCombobox_
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As UserControl.MyCombobox_
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox5 As UserControl.MyCombobox_
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox6 As UserControl.MyCombobox_
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox3 As UserControl.MyCombobox_
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox4 As UserControl.MyCombobox_
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_

    ''' <summary>
    ''' The protection block this form (and Frm_Digit_Protect, Frm_PRelay_Protect, Frm_NRelay_Protect) edits:
    ''' the controller class sets its own block 2500 here (HBCU200 or HBCU100, the same layout).
    ''' </summary>
    Public Shared BigConfig_2500 As BigConfig

    ''' <summary>
    ''' InitializeComponent has to run here, because the Load and EnabledChanged handlers use
    ''' controls that it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The handler fires whenever Enabled flips either way. The direction comes from ReadValueFlag,
    ''' not from the new Enabled value, so disabling the form while the flag is True still reads
    ''' rather than writes.
    ''' </summary>
    Private Sub Frm_BCU_Protect_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If NorleNix.Common.ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If

    End Sub

    ''' <summary>
    ''' Values are written once more on close, whatever ReadValueFlag holds.
    ''' </summary>
    Private Sub Frm_BCU_Protect_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' ReadValue is called last, after Linguister and SetInitVal, so a read from storage is the
    ''' final step before the form is first shown.
    ''' </summary>
    Private Sub Frm_BCU_Protect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        SetInitVal()
        ReadValue()
    End Sub


End Class
