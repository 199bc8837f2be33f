<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lb32 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents btn32 As System.Windows.Forms.Button
    Friend WithEvents numUpDown32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lb31 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents btn31 As System.Windows.Forms.Button
    Friend WithEvents numUpDown31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lb30 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents btn30 As System.Windows.Forms.Button
    Friend WithEvents numUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lb29 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents btn29 As System.Windows.Forms.Button
    Friend WithEvents numUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents lb28 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents btn28 As System.Windows.Forms.Button
    Friend WithEvents numUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lb27 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents btn27 As System.Windows.Forms.Button
    Friend WithEvents numUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lb26 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents btn26 As System.Windows.Forms.Button
    Friend WithEvents numUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lb25 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents btn25 As System.Windows.Forms.Button
    Friend WithEvents numUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents lb24 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents btn24 As System.Windows.Forms.Button
    Friend WithEvents numUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lb23 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents btn23 As System.Windows.Forms.Button
    Friend WithEvents numUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lb22 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents btn22 As System.Windows.Forms.Button
    Friend WithEvents numUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents lb21 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents btn21 As System.Windows.Forms.Button
    Friend WithEvents numUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents lb20 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents btn20 As System.Windows.Forms.Button
    Friend WithEvents numUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents lb19 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents btn19 As System.Windows.Forms.Button
    Friend WithEvents numUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents lb18 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents btn18 As System.Windows.Forms.Button
    Friend WithEvents numUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents lb17 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents btn17 As System.Windows.Forms.Button
    Friend WithEvents numUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents lb67 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents btn67 As System.Windows.Forms.Button
    Friend WithEvents numUpDown67 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents lb65 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents btn65 As System.Windows.Forms.Button
    Friend WithEvents numUpDown65 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn16 As System.Windows.Forms.Button
    Friend WithEvents numUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lb15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn15 As System.Windows.Forms.Button
    Friend WithEvents numUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lb14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn14 As System.Windows.Forms.Button
    Friend WithEvents numUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lb13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn13 As System.Windows.Forms.Button
    Friend WithEvents numUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lb12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn12 As System.Windows.Forms.Button
    Friend WithEvents numUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lb11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btn11 As System.Windows.Forms.Button
    Friend WithEvents numUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lb10 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents numUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lb9 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents numUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lb8 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents numUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lb7 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents numUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lb6 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents numUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lb5 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents numUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lb4 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents numUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents numUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents numUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents numUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
End Class
