<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWatch880
    Inherits System.Windows.Forms.Form

    'Windows Form 設計工具需要
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls of one Windows Forms window: status labels, panels, group boxes, a
    ''' list box, picture boxes and A/B buttons numbered 1 to 10. Each field is Friend WithEvents,
    ''' so code in the same assembly can reach it and any method with a Handles clause on it
    ''' receives its events. Nothing here creates the controls, so each field stays Nothing until an
    ''' instance is assigned to it.
    ''' </summary>
    Friend WithEvents lbl_Status_S1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_ATS As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_Gen As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_S2 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike PictureBoxIn5 to PictureBoxIn8 below, this picture box carries a name suffix rather
    ''' than a number, so loops over numbered names would skip it.
    ''' </summary>
    Friend WithEvents PictureBoxInS2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Buttons come in A/B pairs that share a number. Declaration order runs 6 down to 1 here and
    ''' 10 down to 7 further on, so the order of these fields says nothing about screen layout or
    ''' tab order.
    ''' </summary>
    Friend WithEvents BtnB_6 As System.Windows.Forms.Button
    Friend WithEvents BtnA_6 As System.Windows.Forms.Button
    Friend WithEvents BtnB_5 As System.Windows.Forms.Button
    Friend WithEvents BtnA_5 As System.Windows.Forms.Button
    Friend WithEvents BtnB_4 As System.Windows.Forms.Button
    Friend WithEvents BtnA_4 As System.Windows.Forms.Button
    Friend WithEvents BtnB_3 As System.Windows.Forms.Button
    Friend WithEvents BtnA_3 As System.Windows.Forms.Button
    Friend WithEvents BtnB_2 As System.Windows.Forms.Button
    Friend WithEvents BtnA_2 As System.Windows.Forms.Button
    Friend WithEvents BtnB_1 As System.Windows.Forms.Button
    Friend WithEvents BtnA_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Inputs 5 to 8 each pair a LabelIn field with a PictureBoxIn field of the same number.
    ''' Renaming one side breaks that pairing for any code that builds names from the number.
    ''' </summary>
    Friend WithEvents LabelIn8 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIn5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIn6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIn7 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelIn7 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIn8 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelIn6 As System.Windows.Forms.Label
    Friend WithEvents LabelIn5 As System.Windows.Forms.Label
    Friend WithEvents BtnB_10 As System.Windows.Forms.Button
    Friend WithEvents BtnA_10 As System.Windows.Forms.Button
    Friend WithEvents BtnB_9 As System.Windows.Forms.Button
    Friend WithEvents BtnA_9 As System.Windows.Forms.Button
    ''' <summary>
    ''' Outputs 7 to 10 pair PictureBoxOut and LabelOut fields by number, with numbers overlapping
    ''' inputs 7 and 8 but in separate fields.
    ''' </summary>
    Friend WithEvents PictureBoxOut10 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnB_8 As System.Windows.Forms.Button
    Friend WithEvents BtnA_8 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxOut9 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnB_7 As System.Windows.Forms.Button
    Friend WithEvents BtnA_7 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxOut8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOut7 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelOut10 As System.Windows.Forms.Label
    Friend WithEvents LabelOut9 As System.Windows.Forms.Label
    Friend WithEvents LabelOut8 As System.Windows.Forms.Label
    Friend WithEvents LabelOut7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new instance to any WithEvents field moves its Handles wiring to the new control
    ''' and detaches the old one.
    ''' </summary>
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents ButtonG1Stop As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button

#Region "實體變數"

#End Region
End Class
