Partial Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.ComboBox5 = New UserControl.MyCombobox_
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.ComboBox6 = New UserControl.MyCombobox_
        Me.Label6 = New System.Windows.Forms.Label
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ComboBox3 = New UserControl.MyCombobox_
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ComboBox4 = New UserControl.MyCombobox_
        Me.Label4 = New System.Windows.Forms.Label
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New UserControl.MyCombobox_
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New UserControl.MyCombobox_
        Me.Label1 = New System.Windows.Forms.Label
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_0 = New UserControl.EditConfig_
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(35, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 730)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(20, 494)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(758, 220)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "报警3"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.EditConfig_8)
        Me.Panel8.Controls.Add(Me.EditConfig_9)
        Me.Panel8.Controls.Add(Me.EditConfig_10)
        Me.Panel8.Controls.Add(Me.EditConfig_11)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel8.ForeColor = System.Drawing.Color.Black
        Me.Panel8.Location = New System.Drawing.Point(3, 19)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(752, 198)
        Me.Panel8.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ComboBox5)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Location = New System.Drawing.Point(13, 34)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(700, 31)
        Me.Panel9.TabIndex = 35
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(146, 5)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(310, 22)
        Me.ComboBox5.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(2, 9)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 14)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "报警动作"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.ComboBox6)
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Location = New System.Drawing.Point(13, 3)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(700, 31)
        Me.Panel10.TabIndex = 34
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(146, 5)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(170, 22)
        Me.ComboBox6.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(2, 9)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 14)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "报警类型"
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "返回值"
        Me.EditConfig_8.CNTScale = 10
        Me.EditConfig_8.CNumIncrement = 0.1
        Me.EditConfig_8.CNumMax = 1000.0R
        Me.EditConfig_8.CNumMin = 1.0R
        Me.EditConfig_8.CNumPoint = 1.0R
        Me.EditConfig_8.CNumRightMove = CType(20, Long)
        Me.EditConfig_8.CRange = "(1.0-1000.0)"
        Me.EditConfig_8.CRangeRightMove = CType(10, Long)
        Me.EditConfig_8.CTrackMax = 10000.0R
        Me.EditConfig_8.CTrackMin = 10.0R
        Me.EditConfig_8.CUnit = ""
        Me.EditConfig_8.CValue = CType(500, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(13, 127)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_8.TabIndex = 33
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "动作延时值"
        Me.EditConfig_9.CNTScale = 10
        Me.EditConfig_9.CNumIncrement = 0.1
        Me.EditConfig_9.CNumMax = 1000.0R
        Me.EditConfig_9.CNumMin = 1.0R
        Me.EditConfig_9.CNumPoint = 1.0R
        Me.EditConfig_9.CNumRightMove = CType(20, Long)
        Me.EditConfig_9.CRange = "(1.0-1000.0)"
        Me.EditConfig_9.CRangeRightMove = CType(10, Long)
        Me.EditConfig_9.CTrackMax = 10000.0R
        Me.EditConfig_9.CTrackMin = 10.0R
        Me.EditConfig_9.CUnit = ""
        Me.EditConfig_9.CValue = CType(500, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(13, 98)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_9.TabIndex = 32
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "设置值"
        Me.EditConfig_10.CNTScale = 1
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 100.0R
        Me.EditConfig_10.CNumMin = 50.0R
        Me.EditConfig_10.CNumPoint = 0.0R
        Me.EditConfig_10.CNumRightMove = CType(20, Long)
        Me.EditConfig_10.CRange = "(50-100)"
        Me.EditConfig_10.CRangeRightMove = CType(10, Long)
        Me.EditConfig_10.CTrackMax = 100.0R
        Me.EditConfig_10.CTrackMin = 50.0R
        Me.EditConfig_10.CUnit = ""
        Me.EditConfig_10.CValue = CType(50, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(13, 69)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_10.TabIndex = 31
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "返回延时值"
        Me.EditConfig_11.CNTScale = 1000
        Me.EditConfig_11.CNumIncrement = 0.001R
        Me.EditConfig_11.CNumMax = 5.0R
        Me.EditConfig_11.CNumMin = 0.0R
        Me.EditConfig_11.CNumPoint = 3.0R
        Me.EditConfig_11.CNumRightMove = CType(20, Long)
        Me.EditConfig_11.CRange = "(0-5.000)V"
        Me.EditConfig_11.CRangeRightMove = CType(10, Long)
        Me.EditConfig_11.CTrackMax = 5000.0R
        Me.EditConfig_11.CTrackMin = 0.0R
        Me.EditConfig_11.CUnit = "V"
        Me.EditConfig_11.CValue = CType(3450, Long)
        Me.EditConfig_11.CView = ""
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(13, 156)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_11.TabIndex = 29
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(20, 263)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 220)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "报警2"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.EditConfig_1)
        Me.Panel4.Controls.Add(Me.EditConfig_2)
        Me.Panel4.Controls.Add(Me.EditConfig_3)
        Me.Panel4.Controls.Add(Me.EditConfig_7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(752, 198)
        Me.Panel4.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ComboBox3)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(13, 34)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(700, 31)
        Me.Panel5.TabIndex = 35
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(146, 5)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(310, 22)
        Me.ComboBox3.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(2, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "报警动作"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ComboBox4)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Location = New System.Drawing.Point(13, 3)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(700, 31)
        Me.Panel7.TabIndex = 34
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(146, 5)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(170, 22)
        Me.ComboBox4.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(2, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 14)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "报警类型"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "返回值"
        Me.EditConfig_1.CNTScale = 10
        Me.EditConfig_1.CNumIncrement = 0.1
        Me.EditConfig_1.CNumMax = 1000.0R
        Me.EditConfig_1.CNumMin = 1.0R
        Me.EditConfig_1.CNumPoint = 1.0R
        Me.EditConfig_1.CNumRightMove = CType(20, Long)
        Me.EditConfig_1.CRange = "(1.0-1000.0)"
        Me.EditConfig_1.CRangeRightMove = CType(10, Long)
        Me.EditConfig_1.CTrackMax = 10000.0R
        Me.EditConfig_1.CTrackMin = 10.0R
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(500, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(13, 127)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_1.TabIndex = 33
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "动作延时值"
        Me.EditConfig_2.CNTScale = 10
        Me.EditConfig_2.CNumIncrement = 0.1
        Me.EditConfig_2.CNumMax = 1000.0R
        Me.EditConfig_2.CNumMin = 1.0R
        Me.EditConfig_2.CNumPoint = 1.0R
        Me.EditConfig_2.CNumRightMove = CType(20, Long)
        Me.EditConfig_2.CRange = "(1.0-1000.0)"
        Me.EditConfig_2.CRangeRightMove = CType(10, Long)
        Me.EditConfig_2.CTrackMax = 10000.0R
        Me.EditConfig_2.CTrackMin = 10.0R
        Me.EditConfig_2.CUnit = ""
        Me.EditConfig_2.CValue = CType(500, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(13, 98)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_2.TabIndex = 32
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "设置值"
        Me.EditConfig_3.CNTScale = 1
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 100.0R
        Me.EditConfig_3.CNumMin = 50.0R
        Me.EditConfig_3.CNumPoint = 0.0R
        Me.EditConfig_3.CNumRightMove = CType(20, Long)
        Me.EditConfig_3.CRange = "(50-100)"
        Me.EditConfig_3.CRangeRightMove = CType(10, Long)
        Me.EditConfig_3.CTrackMax = 100.0R
        Me.EditConfig_3.CTrackMin = 50.0R
        Me.EditConfig_3.CUnit = ""
        Me.EditConfig_3.CValue = CType(50, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(13, 69)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_3.TabIndex = 31
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "返回延时值"
        Me.EditConfig_7.CNTScale = 1000
        Me.EditConfig_7.CNumIncrement = 0.001R
        Me.EditConfig_7.CNumMax = 5.0R
        Me.EditConfig_7.CNumMin = 0.0R
        Me.EditConfig_7.CNumPoint = 3.0R
        Me.EditConfig_7.CNumRightMove = CType(20, Long)
        Me.EditConfig_7.CRange = "(0-5.000)V"
        Me.EditConfig_7.CRangeRightMove = CType(10, Long)
        Me.EditConfig_7.CTrackMax = 5000.0R
        Me.EditConfig_7.CTrackMin = 0.0R
        Me.EditConfig_7.CUnit = "V"
        Me.EditConfig_7.CValue = CType(3450, Long)
        Me.EditConfig_7.CView = ""
        Me.EditConfig_7.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(13, 156)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_7.TabIndex = 29
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel2)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(20, 32)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(758, 220)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "报警1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.EditConfig_6)
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_0)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 198)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(13, 34)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(700, 31)
        Me.Panel3.TabIndex = 35
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(146, 5)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(310, 22)
        Me.ComboBox2.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(2, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 14)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "报警动作"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ComboBox1)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Location = New System.Drawing.Point(13, 3)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(700, 31)
        Me.Panel6.TabIndex = 34
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(146, 5)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(170, 22)
        Me.ComboBox1.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(2, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "报警类型"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "返回值"
        Me.EditConfig_6.CNTScale = 10
        Me.EditConfig_6.CNumIncrement = 0.1
        Me.EditConfig_6.CNumMax = 1000.0R
        Me.EditConfig_6.CNumMin = 1.0R
        Me.EditConfig_6.CNumPoint = 1.0R
        Me.EditConfig_6.CNumRightMove = CType(20, Long)
        Me.EditConfig_6.CRange = "(1.0-1000.0)"
        Me.EditConfig_6.CRangeRightMove = CType(10, Long)
        Me.EditConfig_6.CTrackMax = 10000.0R
        Me.EditConfig_6.CTrackMin = 10.0R
        Me.EditConfig_6.CUnit = ""
        Me.EditConfig_6.CValue = CType(500, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(13, 127)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_6.TabIndex = 33
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "动作延时值"
        Me.EditConfig_5.CNTScale = 10
        Me.EditConfig_5.CNumIncrement = 0.1
        Me.EditConfig_5.CNumMax = 1000.0R
        Me.EditConfig_5.CNumMin = 1.0R
        Me.EditConfig_5.CNumPoint = 1.0R
        Me.EditConfig_5.CNumRightMove = CType(20, Long)
        Me.EditConfig_5.CRange = "(1.0-1000.0)"
        Me.EditConfig_5.CRangeRightMove = CType(10, Long)
        Me.EditConfig_5.CTrackMax = 10000.0R
        Me.EditConfig_5.CTrackMin = 10.0R
        Me.EditConfig_5.CUnit = ""
        Me.EditConfig_5.CValue = CType(500, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(13, 98)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_5.TabIndex = 32
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "设置值"
        Me.EditConfig_4.CNTScale = 1
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 100.0R
        Me.EditConfig_4.CNumMin = 50.0R
        Me.EditConfig_4.CNumPoint = 0.0R
        Me.EditConfig_4.CNumRightMove = CType(20, Long)
        Me.EditConfig_4.CRange = "(50-100)"
        Me.EditConfig_4.CRangeRightMove = CType(10, Long)
        Me.EditConfig_4.CTrackMax = 100.0R
        Me.EditConfig_4.CTrackMin = 50.0R
        Me.EditConfig_4.CUnit = ""
        Me.EditConfig_4.CValue = CType(50, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.EditConfig_4.Location = New System.Drawing.Point(13, 69)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_4.TabIndex = 31
        '
        'EditConfig_0
        '
        Me.EditConfig_0.CName = "返回延时值"
        Me.EditConfig_0.CNTScale = 1000
        Me.EditConfig_0.CNumIncrement = 0.001R
        Me.EditConfig_0.CNumMax = 5.0R
        Me.EditConfig_0.CNumMin = 0.0R
        Me.EditConfig_0.CNumPoint = 3.0R
        Me.EditConfig_0.CNumRightMove = CType(20, Long)
        Me.EditConfig_0.CRange = "(0-5.000)V"
        Me.EditConfig_0.CRangeRightMove = CType(10, Long)
        Me.EditConfig_0.CTrackMax = 5000.0R
        Me.EditConfig_0.CTrackMin = 0.0R
        Me.EditConfig_0.CUnit = "V"
        Me.EditConfig_0.CValue = CType(3450, Long)
        Me.EditConfig_0.CView = ""
        Me.EditConfig_0.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_0.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_0.Location = New System.Drawing.Point(13, 156)
        Me.EditConfig_0.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_0.Name = "EditConfig_0"
        Me.EditConfig_0.Size = New System.Drawing.Size(726, 29)
        Me.EditConfig_0.TabIndex = 29
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel11)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(777, 720)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "保护设置项名称"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.EditConfig_12)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel11.ForeColor = System.Drawing.Color.Black
        Me.Panel11.Location = New System.Drawing.Point(3, 19)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(771, 698)
        Me.Panel11.TabIndex = 0
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "超限检测最小电流"
        Me.EditConfig_12.CNTScale = 10
        Me.EditConfig_12.CNumIncrement = 0.1
        Me.EditConfig_12.CNumMax = 10.0R
        Me.EditConfig_12.CNumMin = 0.0R
        Me.EditConfig_12.CNumPoint = 1.0R
        Me.EditConfig_12.CNumRightMove = CType(0, Long)
        Me.EditConfig_12.CRange = "(0-10.0)A"
        Me.EditConfig_12.CRangeRightMove = CType(10, Long)
        Me.EditConfig_12.CTrackMax = 100.0R
        Me.EditConfig_12.CTrackMin = 0.0R
        Me.EditConfig_12.CUnit = "A"
        Me.EditConfig_12.CValue = CType(10, Long)
        Me.EditConfig_12.CView = ""
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(22, 17)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(696, 29)
        Me.EditConfig_12.TabIndex = 36
        Me.EditConfig_12.Visible = False
        '
        'Frm_BCU_Protect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 743)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_BCU_Protect"
        Me.Text = "Frm_BCU_Protect"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
