<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
End Class
