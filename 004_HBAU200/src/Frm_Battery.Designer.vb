<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Battery
    Inherits System.Windows.Forms.Form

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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Location = New System.Drawing.Point(34, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 218)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel2)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(758, 184)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "电池堆管理"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 159)
        Me.Panel2.TabIndex = 0
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "放电状态电流阈值"
        Me.EditConfig_5.CNTScale = CType(10, Long)
        Me.EditConfig_5.CNumIncrement = 0.1
        Me.EditConfig_5.CNumMax = 10
        Me.EditConfig_5.CNumMin = 1
        Me.EditConfig_5.CNumPoint = 1
        Me.EditConfig_5.CNumRightMove = CType(40, Long)
        Me.EditConfig_5.CRange = "(1.0-10.0)A"
        Me.EditConfig_5.CRangeRightMove = CType(10, Long)
        Me.EditConfig_5.CTrackMax = 100.0!
        Me.EditConfig_5.CTrackMin = 10.0!
        Me.EditConfig_5.CUnit = "A"
        Me.EditConfig_5.CValue = CType(20, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(7, 122)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(743, 29)
        Me.EditConfig_5.TabIndex = 35
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "充电状态电流阈值"
        Me.EditConfig_4.CNTScale = CType(10, Long)
        Me.EditConfig_4.CNumIncrement = 0.1
        Me.EditConfig_4.CNumMax = 10
        Me.EditConfig_4.CNumMin = 1
        Me.EditConfig_4.CNumPoint = 1
        Me.EditConfig_4.CNumRightMove = CType(40, Long)
        Me.EditConfig_4.CRange = "(1.0-10.0)A"
        Me.EditConfig_4.CRangeRightMove = CType(10, Long)
        Me.EditConfig_4.CTrackMax = 100.0!
        Me.EditConfig_4.CTrackMin = 10.0!
        Me.EditConfig_4.CUnit = "A"
        Me.EditConfig_4.CValue = CType(20, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(7, 93)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(743, 29)
        Me.EditConfig_4.TabIndex = 34
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "电池簇电流差阈值"
        Me.EditConfig_3.CNTScale = CType(10, Long)
        Me.EditConfig_3.CNumIncrement = 0.1
        Me.EditConfig_3.CNumMax = 30
        Me.EditConfig_3.CNumMin = 1
        Me.EditConfig_3.CNumPoint = 1
        Me.EditConfig_3.CNumRightMove = CType(40, Long)
        Me.EditConfig_3.CRange = "(1.0-30.0)A"
        Me.EditConfig_3.CRangeRightMove = CType(10, Long)
        Me.EditConfig_3.CTrackMax = 300.0!
        Me.EditConfig_3.CTrackMin = 10.0!
        Me.EditConfig_3.CUnit = "A"
        Me.EditConfig_3.CValue = CType(20, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(7, 64)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(743, 29)
        Me.EditConfig_3.TabIndex = 33
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "电池簇压差阈值"
        Me.EditConfig_2.CNTScale = CType(10, Long)
        Me.EditConfig_2.CNumIncrement = 0.1
        Me.EditConfig_2.CNumMax = 30
        Me.EditConfig_2.CNumMin = 1
        Me.EditConfig_2.CNumPoint = 1
        Me.EditConfig_2.CNumRightMove = CType(40, Long)
        Me.EditConfig_2.CRange = "(1.0-30.0)V"
        Me.EditConfig_2.CRangeRightMove = CType(10, Long)
        Me.EditConfig_2.CTrackMax = 300.0!
        Me.EditConfig_2.CTrackMin = 10.0!
        Me.EditConfig_2.CUnit = "V"
        Me.EditConfig_2.CValue = CType(20, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(7, 35)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(743, 29)
        Me.EditConfig_2.TabIndex = 32
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "最少并机电池簇数"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 32
        Me.EditConfig_1.CNumMin = 2
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(40, Long)
        Me.EditConfig_1.CRange = "(2-32)"
        Me.EditConfig_1.CRangeRightMove = CType(10, Long)
        Me.EditConfig_1.CTrackMax = 32.0!
        Me.EditConfig_1.CTrackMin = 2.0!
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(2, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(7, 5)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(743, 29)
        Me.EditConfig_1.TabIndex = 31
        '
        'Frm_Battery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 252)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Battery"
        Me.Text = "Frm_Battery"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
End Class
