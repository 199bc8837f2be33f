' Declares the controls of a Windows Forms form and three event procedures that decide when values
' are read or written. It holds thirteen EditConfig_ editors, six MyCombobox_ lists with six
' labels, and panels and four group boxes. On load it calls Linguister, SetInitVal and ReadValue
' in that order. When its enabled state changes it calls either ReadValue or WriteValue, depending
' on ReadValueFlag. On closing it calls WriteValue, and none of these procedures assigns
' ReadValueFlag.
Imports NorleNix.Common
Imports UserControl
Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets procedures handle these controls' events through Handles clauses, and Friend
    ''' exposes them to other code in the same assembly.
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

#Region "Form Load/Close"
    ''' <summary>
    ''' Exactly one of ReadValue or WriteValue runs on each change, in either direction, chosen only
    ''' by ReadValueFlag; any value other than True leads to WriteValue.
    ''' </summary>
    Private Sub Frm_BCU_Protect_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ReadValueFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' WriteValue runs here whatever ReadValueFlag holds.
    ''' </summary>
    Private Sub Frm_BCU_Protect_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        WriteValue()
    End Sub

    Private Sub Frm_BCU_Protect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ReadValue is called last, so whatever it sets is not overwritten by SetInitVal within
        ' this handler.
        Linguister()
        SetInitVal()
        ReadValue()
    End Sub
#End Region
End Class
