Partial Class Frm_BAUData
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New Global.System.ComponentModel.ComponentResourceManager(GetType(Frm_BAUData))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.PictureBoxOut1 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOut6 = New System.Windows.Forms.PictureBox
        Me.BtnB_9 = New System.Windows.Forms.Button
        Me.BtnB_6 = New System.Windows.Forms.Button
        Me.BtnA_9 = New System.Windows.Forms.Button
        Me.BtnA_6 = New System.Windows.Forms.Button
        Me.PictureBoxOut2 = New System.Windows.Forms.PictureBox
        Me.BtnB_8 = New System.Windows.Forms.Button
        Me.BtnB_5 = New System.Windows.Forms.Button
        Me.BtnA_8 = New System.Windows.Forms.Button
        Me.BtnA_5 = New System.Windows.Forms.Button
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOut5 = New System.Windows.Forms.PictureBox
        Me.BtnB_4 = New System.Windows.Forms.Button
        Me.BtnA_4 = New System.Windows.Forms.Button
        Me.PictureBoxOut3 = New System.Windows.Forms.PictureBox
        Me.BtnB_10 = New System.Windows.Forms.Button
        Me.BtnB_7 = New System.Windows.Forms.Button
        Me.BtnB_3 = New System.Windows.Forms.Button
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOut7 = New System.Windows.Forms.PictureBox
        Me.BtnA_10 = New System.Windows.Forms.Button
        Me.BtnA_7 = New System.Windows.Forms.Button
        Me.BtnA_3 = New System.Windows.Forms.Button
        Me.PictureBoxOut4 = New System.Windows.Forms.PictureBox
        Me.BtnB_2 = New System.Windows.Forms.Button
        Me.BtnA_2 = New System.Windows.Forms.Button
        Me.BtnB_1 = New System.Windows.Forms.Button
        Me.BtnA_1 = New System.Windows.Forms.Button
        Me.LabelOut9 = New System.Windows.Forms.Label
        Me.LabelOut6 = New System.Windows.Forms.Label
        Me.LabelOut8 = New System.Windows.Forms.Label
        Me.LabelOut5 = New System.Windows.Forms.Label
        Me.LabelOut10 = New System.Windows.Forms.Label
        Me.LabelOut4 = New System.Windows.Forms.Label
        Me.LabelOut7 = New System.Windows.Forms.Label
        Me.LabelOut3 = New System.Windows.Forms.Label
        Me.LabelOut2 = New System.Windows.Forms.Label
        Me.LabelOut1 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxIn4 = New System.Windows.Forms.PictureBox
        Me.LabelIn12 = New System.Windows.Forms.Label
        Me.LabelIn8 = New System.Windows.Forms.Label
        Me.LabelIn4 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxIn1 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxIn2 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxIn3 = New System.Windows.Forms.PictureBox
        Me.LabelIn9 = New System.Windows.Forms.Label
        Me.LabelIn11 = New System.Windows.Forms.Label
        Me.LabelIn5 = New System.Windows.Forms.Label
        Me.LabelIn7 = New System.Windows.Forms.Label
        Me.LabelIn10 = New System.Windows.Forms.Label
        Me.LabelIn1 = New System.Windows.Forms.Label
        Me.LabelIn6 = New System.Windows.Forms.Label
        Me.LabelIn3 = New System.Windows.Forms.Label
        Me.LabelIn2 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBoxOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOut4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIn3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox14)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox12)
        Me.Panel1.Location = New System.Drawing.Point(8, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(947, 813)
        Me.Panel1.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label55.Location = New System.Drawing.Point(534, 775)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(82, 16)
        Me.Label55.TabIndex = 10044
        Me.Label55.Text = "0.0"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label70.Location = New System.Drawing.Point(365, 776)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(63, 14)
        Me.Label70.TabIndex = 10043
        Me.Label70.Text = "均衡状态"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Controls.Add(Me.Label27)
        Me.GroupBox15.Controls.Add(Me.Label83)
        Me.GroupBox15.Controls.Add(Me.Label85)
        Me.GroupBox15.Controls.Add(Me.Label97)
        Me.GroupBox15.Controls.Add(Me.Label98)
        Me.GroupBox15.Controls.Add(Me.Label111)
        Me.GroupBox15.Controls.Add(Me.Label115)
        Me.GroupBox15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(650, 700)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(284, 96)
        Me.GroupBox15.TabIndex = 10042
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "SD"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(242, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 16)
        Me.Label26.TabIndex = 10042
        Me.Label26.Text = "MB"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label27.Location = New System.Drawing.Point(152, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 16)
        Me.Label27.TabIndex = 10044
        Me.Label27.Text = "0"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label83.Location = New System.Drawing.Point(11, 68)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(49, 14)
        Me.Label83.TabIndex = 10043
        Me.Label83.Text = "总容量"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(242, 44)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(28, 16)
        Me.Label85.TabIndex = 10039
        Me.Label85.Text = "MB"
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label97.Location = New System.Drawing.Point(149, 44)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(86, 16)
        Me.Label97.TabIndex = 10041
        Me.Label97.Text = "0"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label98.Location = New System.Drawing.Point(11, 46)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(63, 14)
        Me.Label98.TabIndex = 10040
        Me.Label98.Text = "剩余容量"
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label111.Location = New System.Drawing.Point(131, 21)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(104, 16)
        Me.Label111.TabIndex = 10038
        Me.Label111.Text = "0"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label115.Location = New System.Drawing.Point(11, 23)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(35, 14)
        Me.Label115.TabIndex = 10036
        Me.Label115.Text = "SD卡"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut1)
        Me.GroupBox7.Controls.Add(Me.PictureBox14)
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut6)
        Me.GroupBox7.Controls.Add(Me.BtnB_9)
        Me.GroupBox7.Controls.Add(Me.BtnB_6)
        Me.GroupBox7.Controls.Add(Me.BtnA_9)
        Me.GroupBox7.Controls.Add(Me.BtnA_6)
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut2)
        Me.GroupBox7.Controls.Add(Me.BtnB_8)
        Me.GroupBox7.Controls.Add(Me.BtnB_5)
        Me.GroupBox7.Controls.Add(Me.BtnA_8)
        Me.GroupBox7.Controls.Add(Me.BtnA_5)
        Me.GroupBox7.Controls.Add(Me.PictureBox13)
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut5)
        Me.GroupBox7.Controls.Add(Me.BtnB_4)
        Me.GroupBox7.Controls.Add(Me.BtnA_4)
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut3)
        Me.GroupBox7.Controls.Add(Me.BtnB_10)
        Me.GroupBox7.Controls.Add(Me.BtnB_7)
        Me.GroupBox7.Controls.Add(Me.BtnB_3)
        Me.GroupBox7.Controls.Add(Me.PictureBox12)
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut7)
        Me.GroupBox7.Controls.Add(Me.BtnA_10)
        Me.GroupBox7.Controls.Add(Me.BtnA_7)
        Me.GroupBox7.Controls.Add(Me.BtnA_3)
        Me.GroupBox7.Controls.Add(Me.PictureBoxOut4)
        Me.GroupBox7.Controls.Add(Me.BtnB_2)
        Me.GroupBox7.Controls.Add(Me.BtnA_2)
        Me.GroupBox7.Controls.Add(Me.BtnB_1)
        Me.GroupBox7.Controls.Add(Me.BtnA_1)
        Me.GroupBox7.Controls.Add(Me.LabelOut9)
        Me.GroupBox7.Controls.Add(Me.LabelOut6)
        Me.GroupBox7.Controls.Add(Me.LabelOut8)
        Me.GroupBox7.Controls.Add(Me.LabelOut5)
        Me.GroupBox7.Controls.Add(Me.LabelOut10)
        Me.GroupBox7.Controls.Add(Me.LabelOut4)
        Me.GroupBox7.Controls.Add(Me.LabelOut7)
        Me.GroupBox7.Controls.Add(Me.LabelOut3)
        Me.GroupBox7.Controls.Add(Me.LabelOut2)
        Me.GroupBox7.Controls.Add(Me.LabelOut1)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(359, 314)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(284, 276)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "输出口(1-10)"
        '
        'PictureBoxOut1
        '
        Me.PictureBoxOut1.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut1.Location = New System.Drawing.Point(248, 22)
        Me.PictureBoxOut1.Name = "PictureBoxOut1"
        Me.PictureBoxOut1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut1.TabIndex = 1
        Me.PictureBoxOut1.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.LED_Gray
        Me.PictureBox14.Location = New System.Drawing.Point(248, 222)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox14.TabIndex = 1
        Me.PictureBox14.TabStop = False
        '
        'PictureBoxOut6
        '
        Me.PictureBoxOut6.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut6.Location = New System.Drawing.Point(248, 147)
        Me.PictureBoxOut6.Name = "PictureBoxOut6"
        Me.PictureBoxOut6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut6.TabIndex = 1
        Me.PictureBoxOut6.TabStop = False
        '
        'BtnB_9
        '
        Me.BtnB_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_9.ForeColor = System.Drawing.Color.Black
        Me.BtnB_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_9.Location = New System.Drawing.Point(200, 220)
        Me.BtnB_9.Name = "BtnB_9"
        Me.BtnB_9.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_9.TabIndex = 45
        Me.BtnB_9.Text = "不输出"
        Me.BtnB_9.UseVisualStyleBackColor = True
        Me.BtnB_9.Visible = False
        '
        'BtnB_6
        '
        Me.BtnB_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_6.ForeColor = System.Drawing.Color.Black
        Me.BtnB_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_6.Location = New System.Drawing.Point(200, 145)
        Me.BtnB_6.Name = "BtnB_6"
        Me.BtnB_6.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_6.TabIndex = 45
        Me.BtnB_6.Text = "不输出"
        Me.BtnB_6.UseVisualStyleBackColor = True
        Me.BtnB_6.Visible = False
        '
        'BtnA_9
        '
        Me.BtnA_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_9.ForeColor = System.Drawing.Color.Black
        Me.BtnA_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_9.Location = New System.Drawing.Point(163, 220)
        Me.BtnA_9.Name = "BtnA_9"
        Me.BtnA_9.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_9.TabIndex = 44
        Me.BtnA_9.Text = "输出"
        Me.BtnA_9.UseVisualStyleBackColor = True
        Me.BtnA_9.Visible = False
        '
        'BtnA_6
        '
        Me.BtnA_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_6.ForeColor = System.Drawing.Color.Black
        Me.BtnA_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_6.Location = New System.Drawing.Point(163, 145)
        Me.BtnA_6.Name = "BtnA_6"
        Me.BtnA_6.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_6.TabIndex = 44
        Me.BtnA_6.Text = "输出"
        Me.BtnA_6.UseVisualStyleBackColor = True
        Me.BtnA_6.Visible = False
        '
        'PictureBoxOut2
        '
        Me.PictureBoxOut2.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut2.Location = New System.Drawing.Point(248, 47)
        Me.PictureBoxOut2.Name = "PictureBoxOut2"
        Me.PictureBoxOut2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut2.TabIndex = 1
        Me.PictureBoxOut2.TabStop = False
        '
        'BtnB_8
        '
        Me.BtnB_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_8.ForeColor = System.Drawing.Color.Black
        Me.BtnB_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_8.Location = New System.Drawing.Point(200, 195)
        Me.BtnB_8.Name = "BtnB_8"
        Me.BtnB_8.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_8.TabIndex = 45
        Me.BtnB_8.Text = "不输出"
        Me.BtnB_8.UseVisualStyleBackColor = True
        Me.BtnB_8.Visible = False
        '
        'BtnB_5
        '
        Me.BtnB_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_5.ForeColor = System.Drawing.Color.Black
        Me.BtnB_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_5.Location = New System.Drawing.Point(200, 120)
        Me.BtnB_5.Name = "BtnB_5"
        Me.BtnB_5.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_5.TabIndex = 45
        Me.BtnB_5.Text = "不输出"
        Me.BtnB_5.UseVisualStyleBackColor = True
        Me.BtnB_5.Visible = False
        '
        'BtnA_8
        '
        Me.BtnA_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_8.ForeColor = System.Drawing.Color.Black
        Me.BtnA_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_8.Location = New System.Drawing.Point(163, 195)
        Me.BtnA_8.Name = "BtnA_8"
        Me.BtnA_8.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_8.TabIndex = 44
        Me.BtnA_8.Text = "输出"
        Me.BtnA_8.UseVisualStyleBackColor = True
        Me.BtnA_8.Visible = False
        '
        'BtnA_5
        '
        Me.BtnA_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_5.ForeColor = System.Drawing.Color.Black
        Me.BtnA_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_5.Location = New System.Drawing.Point(163, 120)
        Me.BtnA_5.Name = "BtnA_5"
        Me.BtnA_5.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_5.TabIndex = 44
        Me.BtnA_5.Text = "输出"
        Me.BtnA_5.UseVisualStyleBackColor = True
        Me.BtnA_5.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.LED_Gray
        Me.PictureBox13.Location = New System.Drawing.Point(248, 197)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox13.TabIndex = 1
        Me.PictureBox13.TabStop = False
        '
        'PictureBoxOut5
        '
        Me.PictureBoxOut5.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut5.Location = New System.Drawing.Point(248, 122)
        Me.PictureBoxOut5.Name = "PictureBoxOut5"
        Me.PictureBoxOut5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut5.TabIndex = 1
        Me.PictureBoxOut5.TabStop = False
        '
        'BtnB_4
        '
        Me.BtnB_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_4.ForeColor = System.Drawing.Color.Black
        Me.BtnB_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_4.Location = New System.Drawing.Point(200, 95)
        Me.BtnB_4.Name = "BtnB_4"
        Me.BtnB_4.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_4.TabIndex = 45
        Me.BtnB_4.Text = "不输出"
        Me.BtnB_4.UseVisualStyleBackColor = True
        Me.BtnB_4.Visible = False
        '
        'BtnA_4
        '
        Me.BtnA_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_4.ForeColor = System.Drawing.Color.Black
        Me.BtnA_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_4.Location = New System.Drawing.Point(163, 95)
        Me.BtnA_4.Name = "BtnA_4"
        Me.BtnA_4.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_4.TabIndex = 44
        Me.BtnA_4.Text = "输出"
        Me.BtnA_4.UseVisualStyleBackColor = True
        Me.BtnA_4.Visible = False
        '
        'PictureBoxOut3
        '
        Me.PictureBoxOut3.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut3.Location = New System.Drawing.Point(248, 72)
        Me.PictureBoxOut3.Name = "PictureBoxOut3"
        Me.PictureBoxOut3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut3.TabIndex = 1
        Me.PictureBoxOut3.TabStop = False
        '
        'BtnB_10
        '
        Me.BtnB_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_10.ForeColor = System.Drawing.Color.Black
        Me.BtnB_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_10.Location = New System.Drawing.Point(200, 245)
        Me.BtnB_10.Name = "BtnB_10"
        Me.BtnB_10.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_10.TabIndex = 45
        Me.BtnB_10.Text = "不输出"
        Me.BtnB_10.UseVisualStyleBackColor = True
        Me.BtnB_10.Visible = False
        '
        'BtnB_7
        '
        Me.BtnB_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_7.ForeColor = System.Drawing.Color.Black
        Me.BtnB_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_7.Location = New System.Drawing.Point(200, 170)
        Me.BtnB_7.Name = "BtnB_7"
        Me.BtnB_7.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_7.TabIndex = 45
        Me.BtnB_7.Text = "不输出"
        Me.BtnB_7.UseVisualStyleBackColor = True
        Me.BtnB_7.Visible = False
        '
        'BtnB_3
        '
        Me.BtnB_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_3.ForeColor = System.Drawing.Color.Black
        Me.BtnB_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_3.Location = New System.Drawing.Point(200, 70)
        Me.BtnB_3.Name = "BtnB_3"
        Me.BtnB_3.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_3.TabIndex = 45
        Me.BtnB_3.Text = "不输出"
        Me.BtnB_3.UseVisualStyleBackColor = True
        Me.BtnB_3.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.LED_Gray
        Me.PictureBox12.Location = New System.Drawing.Point(248, 247)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 1
        Me.PictureBox12.TabStop = False
        '
        'PictureBoxOut7
        '
        Me.PictureBoxOut7.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut7.Location = New System.Drawing.Point(248, 172)
        Me.PictureBoxOut7.Name = "PictureBoxOut7"
        Me.PictureBoxOut7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut7.TabIndex = 1
        Me.PictureBoxOut7.TabStop = False
        '
        'BtnA_10
        '
        Me.BtnA_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_10.ForeColor = System.Drawing.Color.Black
        Me.BtnA_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_10.Location = New System.Drawing.Point(163, 245)
        Me.BtnA_10.Name = "BtnA_10"
        Me.BtnA_10.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_10.TabIndex = 44
        Me.BtnA_10.Text = "输出"
        Me.BtnA_10.UseVisualStyleBackColor = True
        Me.BtnA_10.Visible = False
        '
        'BtnA_7
        '
        Me.BtnA_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_7.ForeColor = System.Drawing.Color.Black
        Me.BtnA_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_7.Location = New System.Drawing.Point(163, 170)
        Me.BtnA_7.Name = "BtnA_7"
        Me.BtnA_7.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_7.TabIndex = 44
        Me.BtnA_7.Text = "输出"
        Me.BtnA_7.UseVisualStyleBackColor = True
        Me.BtnA_7.Visible = False
        '
        'BtnA_3
        '
        Me.BtnA_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_3.ForeColor = System.Drawing.Color.Black
        Me.BtnA_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_3.Location = New System.Drawing.Point(163, 70)
        Me.BtnA_3.Name = "BtnA_3"
        Me.BtnA_3.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_3.TabIndex = 44
        Me.BtnA_3.Text = "输出"
        Me.BtnA_3.UseVisualStyleBackColor = True
        Me.BtnA_3.Visible = False
        '
        'PictureBoxOut4
        '
        Me.PictureBoxOut4.Image = My.Resources.Resources.LED_Gray
        Me.PictureBoxOut4.Location = New System.Drawing.Point(248, 97)
        Me.PictureBoxOut4.Name = "PictureBoxOut4"
        Me.PictureBoxOut4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOut4.TabIndex = 1
        Me.PictureBoxOut4.TabStop = False
        '
        'BtnB_2
        '
        Me.BtnB_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_2.ForeColor = System.Drawing.Color.Black
        Me.BtnB_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_2.Location = New System.Drawing.Point(200, 45)
        Me.BtnB_2.Name = "BtnB_2"
        Me.BtnB_2.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_2.TabIndex = 45
        Me.BtnB_2.Text = "不输出"
        Me.BtnB_2.UseVisualStyleBackColor = True
        Me.BtnB_2.Visible = False
        '
        'BtnA_2
        '
        Me.BtnA_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_2.ForeColor = System.Drawing.Color.Black
        Me.BtnA_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_2.Location = New System.Drawing.Point(163, 45)
        Me.BtnA_2.Name = "BtnA_2"
        Me.BtnA_2.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_2.TabIndex = 44
        Me.BtnA_2.Text = "输出"
        Me.BtnA_2.UseVisualStyleBackColor = True
        Me.BtnA_2.Visible = False
        '
        'BtnB_1
        '
        Me.BtnB_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnB_1.ForeColor = System.Drawing.Color.Black
        Me.BtnB_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnB_1.Location = New System.Drawing.Point(200, 20)
        Me.BtnB_1.Name = "BtnB_1"
        Me.BtnB_1.Size = New System.Drawing.Size(38, 20)
        Me.BtnB_1.TabIndex = 45
        Me.BtnB_1.Text = "不输出"
        Me.BtnB_1.UseVisualStyleBackColor = True
        Me.BtnB_1.Visible = False
        '
        'BtnA_1
        '
        Me.BtnA_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.BtnA_1.ForeColor = System.Drawing.Color.Black
        Me.BtnA_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnA_1.Location = New System.Drawing.Point(163, 20)
        Me.BtnA_1.Name = "BtnA_1"
        Me.BtnA_1.Size = New System.Drawing.Size(38, 20)
        Me.BtnA_1.TabIndex = 44
        Me.BtnA_1.Text = "输出"
        Me.BtnA_1.UseVisualStyleBackColor = True
        Me.BtnA_1.Visible = False
        '
        'LabelOut9
        '
        Me.LabelOut9.AutoSize = True
        Me.LabelOut9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut9.Location = New System.Drawing.Point(6, 223)
        Me.LabelOut9.Name = "LabelOut9"
        Me.LabelOut9.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut9.TabIndex = 0
        Me.LabelOut9.Text = "可编程输出口9"
        '
        'LabelOut6
        '
        Me.LabelOut6.AutoSize = True
        Me.LabelOut6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut6.Location = New System.Drawing.Point(6, 148)
        Me.LabelOut6.Name = "LabelOut6"
        Me.LabelOut6.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut6.TabIndex = 0
        Me.LabelOut6.Text = "可编程输出口6"
        '
        'LabelOut8
        '
        Me.LabelOut8.AutoSize = True
        Me.LabelOut8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut8.Location = New System.Drawing.Point(6, 198)
        Me.LabelOut8.Name = "LabelOut8"
        Me.LabelOut8.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut8.TabIndex = 0
        Me.LabelOut8.Text = "可编程输出口8"
        '
        'LabelOut5
        '
        Me.LabelOut5.AutoSize = True
        Me.LabelOut5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut5.Location = New System.Drawing.Point(6, 123)
        Me.LabelOut5.Name = "LabelOut5"
        Me.LabelOut5.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut5.TabIndex = 0
        Me.LabelOut5.Text = "可编程输出口5"
        '
        'LabelOut10
        '
        Me.LabelOut10.AutoSize = True
        Me.LabelOut10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut10.Location = New System.Drawing.Point(6, 248)
        Me.LabelOut10.Name = "LabelOut10"
        Me.LabelOut10.Size = New System.Drawing.Size(105, 14)
        Me.LabelOut10.TabIndex = 0
        Me.LabelOut10.Text = "可编程输出口10"
        '
        'LabelOut4
        '
        Me.LabelOut4.AutoSize = True
        Me.LabelOut4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut4.Location = New System.Drawing.Point(6, 98)
        Me.LabelOut4.Name = "LabelOut4"
        Me.LabelOut4.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut4.TabIndex = 0
        Me.LabelOut4.Text = "可编程输出口4"
        '
        'LabelOut7
        '
        Me.LabelOut7.AutoSize = True
        Me.LabelOut7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut7.Location = New System.Drawing.Point(6, 173)
        Me.LabelOut7.Name = "LabelOut7"
        Me.LabelOut7.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut7.TabIndex = 0
        Me.LabelOut7.Text = "可编程输出口7"
        '
        'LabelOut3
        '
        Me.LabelOut3.AutoSize = True
        Me.LabelOut3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut3.Location = New System.Drawing.Point(6, 73)
        Me.LabelOut3.Name = "LabelOut3"
        Me.LabelOut3.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut3.TabIndex = 0
        Me.LabelOut3.Text = "可编程输出口3"
        '
        'LabelOut2
        '
        Me.LabelOut2.AutoSize = True
        Me.LabelOut2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut2.Location = New System.Drawing.Point(6, 48)
        Me.LabelOut2.Name = "LabelOut2"
        Me.LabelOut2.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut2.TabIndex = 0
        Me.LabelOut2.Text = "可编程输出口2"
        '
        'LabelOut1
        '
        Me.LabelOut1.AutoSize = True
        Me.LabelOut1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelOut1.Location = New System.Drawing.Point(6, 23)
        Me.LabelOut1.Name = "LabelOut1"
        Me.LabelOut1.Size = New System.Drawing.Size(98, 14)
        Me.LabelOut1.TabIndex = 0
        Me.LabelOut1.Text = "可编程输出口1"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.Label21)
        Me.GroupBox14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(650, 493)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(284, 51)
        Me.GroupBox14.TabIndex = 10040
        Me.GroupBox14.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label60.Location = New System.Drawing.Point(11, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(63, 14)
        Me.Label60.TabIndex = 10039
        Me.Label60.Text = "模块时间"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(111, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 16)
        Me.Label21.TabIndex = 10000
        Me.Label21.Text = "---"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(650, 552)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(284, 142)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "版本信息"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.Label20)
        Me.Panel10.Controls.Add(Me.Label53)
        Me.Panel10.Controls.Add(Me.Label54)
        Me.Panel10.Controls.Add(Me.Label58)
        Me.Panel10.Controls.Add(Me.Label59)
        Me.Panel10.Controls.Add(Me.Label66)
        Me.Panel10.Controls.Add(Me.Label75)
        Me.Panel10.Controls.Add(Me.Label76)
        Me.Panel10.Controls.Add(Me.Label77)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel10.Location = New System.Drawing.Point(3, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(278, 120)
        Me.Panel10.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 14)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "硬件发布日期："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 14)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "软件发布日期："
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label53.Location = New System.Drawing.Point(8, 74)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(77, 14)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "硬件版本："
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Red
        Me.Label54.Location = New System.Drawing.Point(171, 95)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 16)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "---"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(171, 74)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(23, 16)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "---"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(171, 53)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 16)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "---"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Red
        Me.Label66.Location = New System.Drawing.Point(171, 31)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(23, 16)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "---"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(171, 9)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(23, 16)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "---"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label76.Location = New System.Drawing.Point(8, 9)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(77, 14)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "产品型号："
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 31)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(77, 14)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "软件版本："
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(359, 594)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(284, 77)
        Me.GroupBox5.TabIndex = 10003
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "累计电能"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label68.Location = New System.Drawing.Point(131, 48)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(109, 16)
        Me.Label68.TabIndex = 22
        Me.Label68.Text = "0.0"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label69.Location = New System.Drawing.Point(131, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(109, 16)
        Me.Label69.TabIndex = 21
        Me.Label69.Text = "0.0"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(243, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 16)
        Me.Label50.TabIndex = 14
        Me.Label50.Text = "kWh"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(243, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 16)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "kWh"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 14)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "累计放电"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 14)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "累计充电"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel2)
        Me.GroupBox8.Controls.Add(Me.Panel9)
        Me.GroupBox8.Controls.Add(Me.Panel7)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(650, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(284, 483)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "报警"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ListBox3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(6, 330)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(272, 148)
        Me.Panel2.TabIndex = 6
        '
        'ListBox3
        '
        Me.ListBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.HorizontalScrollbar = True
        Me.ListBox3.ItemHeight = 14
        Me.ListBox3.Location = New System.Drawing.Point(3, 27)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(266, 116)
        Me.ListBox3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(266, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "三级故障报警"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ListBox2)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Location = New System.Drawing.Point(6, 176)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(272, 148)
        Me.Panel9.TabIndex = 0
        '
        'ListBox2
        '
        Me.ListBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.ItemHeight = 14
        Me.ListBox2.Location = New System.Drawing.Point(3, 27)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(266, 116)
        Me.ListBox2.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Tomato
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(266, 24)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "二级故障报警"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ListBox1)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Location = New System.Drawing.Point(7, 21)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(271, 149)
        Me.Panel7.TabIndex = 0
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(3, 27)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(265, 116)
        Me.ListBox1.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Yellow
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(3, 2)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(265, 24)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "一级故障报警"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox11)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIn4)
        Me.GroupBox3.Controls.Add(Me.LabelIn12)
        Me.GroupBox3.Controls.Add(Me.LabelIn8)
        Me.GroupBox3.Controls.Add(Me.LabelIn4)
        Me.GroupBox3.Controls.Add(Me.PictureBox10)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIn1)
        Me.GroupBox3.Controls.Add(Me.PictureBox9)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIn2)
        Me.GroupBox3.Controls.Add(Me.PictureBox8)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBoxIn3)
        Me.GroupBox3.Controls.Add(Me.LabelIn9)
        Me.GroupBox3.Controls.Add(Me.LabelIn11)
        Me.GroupBox3.Controls.Add(Me.LabelIn5)
        Me.GroupBox3.Controls.Add(Me.LabelIn7)
        Me.GroupBox3.Controls.Add(Me.LabelIn10)
        Me.GroupBox3.Controls.Add(Me.LabelIn1)
        Me.GroupBox3.Controls.Add(Me.LabelIn6)
        Me.GroupBox3.Controls.Add(Me.LabelIn3)
        Me.GroupBox3.Controls.Add(Me.LabelIn2)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(359, 6)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(284, 302)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "输入口(1-12)"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.开关_断
        Me.PictureBox11.Location = New System.Drawing.Point(235, 275)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 3
        Me.PictureBox11.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.开关_断
        Me.PictureBox7.Location = New System.Drawing.Point(235, 183)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'PictureBoxIn4
        '
        Me.PictureBoxIn4.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn4.Location = New System.Drawing.Point(235, 91)
        Me.PictureBoxIn4.Name = "PictureBoxIn4"
        Me.PictureBoxIn4.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn4.TabIndex = 3
        Me.PictureBoxIn4.TabStop = False
        '
        'LabelIn12
        '
        Me.LabelIn12.AutoSize = True
        Me.LabelIn12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn12.Location = New System.Drawing.Point(6, 276)
        Me.LabelIn12.Name = "LabelIn12"
        Me.LabelIn12.Size = New System.Drawing.Size(105, 14)
        Me.LabelIn12.TabIndex = 2
        Me.LabelIn12.Text = "可编程输入口12"
        '
        'LabelIn8
        '
        Me.LabelIn8.AutoSize = True
        Me.LabelIn8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn8.Location = New System.Drawing.Point(6, 184)
        Me.LabelIn8.Name = "LabelIn8"
        Me.LabelIn8.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn8.TabIndex = 2
        Me.LabelIn8.Text = "可编程输入口8"
        '
        'LabelIn4
        '
        Me.LabelIn4.AutoSize = True
        Me.LabelIn4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn4.Location = New System.Drawing.Point(6, 92)
        Me.LabelIn4.Name = "LabelIn4"
        Me.LabelIn4.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn4.TabIndex = 2
        Me.LabelIn4.Text = "可编程输入口4"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.开关_断
        Me.PictureBox10.Location = New System.Drawing.Point(235, 206)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 1
        Me.PictureBox10.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.开关_断
        Me.PictureBox6.Location = New System.Drawing.Point(235, 114)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'PictureBoxIn1
        '
        Me.PictureBoxIn1.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn1.Location = New System.Drawing.Point(235, 22)
        Me.PictureBoxIn1.Name = "PictureBoxIn1"
        Me.PictureBoxIn1.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn1.TabIndex = 1
        Me.PictureBoxIn1.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.开关_断
        Me.PictureBox9.Location = New System.Drawing.Point(235, 229)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 1
        Me.PictureBox9.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.开关_断
        Me.PictureBox5.Location = New System.Drawing.Point(235, 137)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'PictureBoxIn2
        '
        Me.PictureBoxIn2.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn2.Location = New System.Drawing.Point(235, 45)
        Me.PictureBoxIn2.Name = "PictureBoxIn2"
        Me.PictureBoxIn2.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn2.TabIndex = 1
        Me.PictureBoxIn2.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.开关_断
        Me.PictureBox8.Location = New System.Drawing.Point(235, 252)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 1
        Me.PictureBox8.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.开关_断
        Me.PictureBox4.Location = New System.Drawing.Point(235, 160)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'PictureBoxIn3
        '
        Me.PictureBoxIn3.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn3.Location = New System.Drawing.Point(235, 68)
        Me.PictureBoxIn3.Name = "PictureBoxIn3"
        Me.PictureBoxIn3.Size = New System.Drawing.Size(32, 16)
        Me.PictureBoxIn3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIn3.TabIndex = 1
        Me.PictureBoxIn3.TabStop = False
        '
        'LabelIn9
        '
        Me.LabelIn9.AutoSize = True
        Me.LabelIn9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn9.Location = New System.Drawing.Point(6, 207)
        Me.LabelIn9.Name = "LabelIn9"
        Me.LabelIn9.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn9.TabIndex = 0
        Me.LabelIn9.Text = "可编程输入口9"
        '
        'LabelIn11
        '
        Me.LabelIn11.AutoSize = True
        Me.LabelIn11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn11.Location = New System.Drawing.Point(6, 253)
        Me.LabelIn11.Name = "LabelIn11"
        Me.LabelIn11.Size = New System.Drawing.Size(105, 14)
        Me.LabelIn11.TabIndex = 0
        Me.LabelIn11.Text = "可编程输入口11"
        '
        'LabelIn5
        '
        Me.LabelIn5.AutoSize = True
        Me.LabelIn5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn5.Location = New System.Drawing.Point(6, 115)
        Me.LabelIn5.Name = "LabelIn5"
        Me.LabelIn5.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn5.TabIndex = 0
        Me.LabelIn5.Text = "可编程输入口5"
        '
        'LabelIn7
        '
        Me.LabelIn7.AutoSize = True
        Me.LabelIn7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn7.Location = New System.Drawing.Point(6, 161)
        Me.LabelIn7.Name = "LabelIn7"
        Me.LabelIn7.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn7.TabIndex = 0
        Me.LabelIn7.Text = "可编程输入口7"
        '
        'LabelIn10
        '
        Me.LabelIn10.AutoSize = True
        Me.LabelIn10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn10.Location = New System.Drawing.Point(6, 230)
        Me.LabelIn10.Name = "LabelIn10"
        Me.LabelIn10.Size = New System.Drawing.Size(105, 14)
        Me.LabelIn10.TabIndex = 0
        Me.LabelIn10.Text = "可编程输入口10"
        '
        'LabelIn1
        '
        Me.LabelIn1.AutoSize = True
        Me.LabelIn1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn1.Location = New System.Drawing.Point(6, 23)
        Me.LabelIn1.Name = "LabelIn1"
        Me.LabelIn1.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn1.TabIndex = 0
        Me.LabelIn1.Text = "可编程输入口1"
        '
        'LabelIn6
        '
        Me.LabelIn6.AutoSize = True
        Me.LabelIn6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn6.Location = New System.Drawing.Point(6, 138)
        Me.LabelIn6.Name = "LabelIn6"
        Me.LabelIn6.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn6.TabIndex = 0
        Me.LabelIn6.Text = "可编程输入口6"
        '
        'LabelIn3
        '
        Me.LabelIn3.AutoSize = True
        Me.LabelIn3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn3.Location = New System.Drawing.Point(6, 69)
        Me.LabelIn3.Name = "LabelIn3"
        Me.LabelIn3.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn3.TabIndex = 0
        Me.LabelIn3.Text = "可编程输入口3"
        '
        'LabelIn2
        '
        Me.LabelIn2.AutoSize = True
        Me.LabelIn2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelIn2.Location = New System.Drawing.Point(6, 46)
        Me.LabelIn2.Name = "LabelIn2"
        Me.LabelIn2.Size = New System.Drawing.Size(98, 14)
        Me.LabelIn2.TabIndex = 0
        Me.LabelIn2.Text = "可编程输入口2"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label2)
        Me.GroupBox10.Controls.Add(Me.Label3)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Controls.Add(Me.GroupBox13)
        Me.GroupBox10.Controls.Add(Me.GroupBox2)
        Me.GroupBox10.Controls.Add(Me.GroupBox4)
        Me.GroupBox10.Controls.Add(Me.Label49)
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Controls.Add(Me.Label119)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.GroupBox6)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.Label91)
        Me.GroupBox10.Controls.Add(Me.Label78)
        Me.GroupBox10.Controls.Add(Me.Label72)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.Label73)
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label108)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Controls.Add(Me.PictureBox1)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(14, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(337, 792)
        Me.GroupBox10.TabIndex = 10005
        Me.GroupBox10.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(189, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 10043
        Me.Label2.Text = "Ah"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(123, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 10045
        Me.Label3.Text = "0"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label52.Location = New System.Drawing.Point(6, 197)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(91, 14)
        Me.Label52.TabIndex = 10044
        Me.Label52.Text = "系统额定容量"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label109)
        Me.GroupBox13.Controls.Add(Me.Label110)
        Me.GroupBox13.Controls.Add(Me.Label112)
        Me.GroupBox13.Controls.Add(Me.Label101)
        Me.GroupBox13.Controls.Add(Me.Label31)
        Me.GroupBox13.Controls.Add(Me.Label100)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.Label99)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Controls.Add(Me.Label86)
        Me.GroupBox13.Controls.Add(Me.Label89)
        Me.GroupBox13.Controls.Add(Me.Label88)
        Me.GroupBox13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(6, 522)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(325, 119)
        Me.GroupBox13.TabIndex = 10034
        Me.GroupBox13.TabStop = False
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label109.Location = New System.Drawing.Point(181, 89)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(59, 16)
        Me.Label109.TabIndex = 10036
        Me.Label109.Text = "0.0"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label110.Location = New System.Drawing.Point(6, 91)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(91, 14)
        Me.Label110.TabIndex = 10034
        Me.Label110.Text = "最大充电功率"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(247, 89)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(28, 16)
        Me.Label112.TabIndex = 10035
        Me.Label112.Text = "kW"
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label101.Location = New System.Drawing.Point(181, 65)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(59, 16)
        Me.Label101.TabIndex = 10033
        Me.Label101.Text = "0.0"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 14)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "最大放电电流"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label100.Location = New System.Drawing.Point(181, 42)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(59, 16)
        Me.Label100.TabIndex = 10032
        Me.Label100.Text = "0.0"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 44)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 14)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "最大充电电流"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label99.Location = New System.Drawing.Point(181, 19)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(59, 16)
        Me.Label99.TabIndex = 10022
        Me.Label99.Text = "0.0"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 14)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "最大放电功率"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(247, 19)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 16)
        Me.Label86.TabIndex = 10027
        Me.Label86.Text = "A"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(247, 42)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 16)
        Me.Label89.TabIndex = 10030
        Me.Label89.Text = "A"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(247, 65)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(28, 16)
        Me.Label88.TabIndex = 10029
        Me.Label88.Text = "kW"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label123)
        Me.GroupBox2.Controls.Add(Me.Label121)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.Label116)
        Me.GroupBox2.Controls.Add(Me.Label122)
        Me.GroupBox2.Controls.Add(Me.Label107)
        Me.GroupBox2.Controls.Add(Me.Label113)
        Me.GroupBox2.Controls.Add(Me.Label118)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 647)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(325, 137)
        Me.GroupBox2.TabIndex = 10003
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "电池簇"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(176, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "0.0"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 14)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "总簇数"
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label123.Location = New System.Drawing.Point(173, 89)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(67, 16)
        Me.Label123.TabIndex = 20
        Me.Label123.Text = "0.0"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label121.Location = New System.Drawing.Point(173, 65)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(67, 16)
        Me.Label121.TabIndex = 20
        Me.Label121.Text = "0.0"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label63.Location = New System.Drawing.Point(131, 113)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(109, 16)
        Me.Label63.TabIndex = 21
        Me.Label63.Text = "0.0"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label65.Location = New System.Drawing.Point(175, 43)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 16)
        Me.Label65.TabIndex = 19
        Me.Label65.Text = "0.0"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label116.Location = New System.Drawing.Point(6, 115)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(91, 14)
        Me.Label116.TabIndex = 4
        Me.Label116.Text = "充电截止电压"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label122.Location = New System.Drawing.Point(6, 91)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(77, 14)
        Me.Label122.TabIndex = 3
        Me.Label122.Text = "单簇电池数"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(243, 113)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(17, 16)
        Me.Label107.TabIndex = 13
        Me.Label107.Text = "V"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label113.Location = New System.Drawing.Point(6, 67)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(91, 14)
        Me.Label113.TabIndex = 3
        Me.Label113.Text = "平均循环次数"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label118.Location = New System.Drawing.Point(6, 45)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(63, 14)
        Me.Label118.TabIndex = 2
        Me.Label118.Text = "并机簇数"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.Label106)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 439)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(325, 81)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(242, 48)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 16)
        Me.Label62.TabIndex = 10039
        Me.Label62.Text = "°C"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label64.Location = New System.Drawing.Point(175, 48)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(60, 16)
        Me.Label64.TabIndex = 10041
        Me.Label64.Text = "0"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label106.Location = New System.Drawing.Point(6, 50)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(77, 14)
        Me.Label106.TabIndex = 10040
        Me.Label106.Text = "环境温度02"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(242, 21)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 16)
        Me.Label67.TabIndex = 10033
        Me.Label67.Text = "°C"
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label56.Location = New System.Drawing.Point(175, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(60, 16)
        Me.Label56.TabIndex = 10038
        Me.Label56.Text = "0"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 14)
        Me.Label61.TabIndex = 10036
        Me.Label61.Text = "环境温度01"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label49.Location = New System.Drawing.Point(122, 100)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(66, 19)
        Me.Label49.TabIndex = 10022
        Me.Label49.Text = "充电中"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label49.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(93, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 24)
        Me.Label12.TabIndex = 10005
        Me.Label12.Text = "SOC"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(148, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 24)
        Me.Label13.TabIndex = 10006
        Me.Label13.Text = "100.0%"
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label119.Location = New System.Drawing.Point(239, 170)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(52, 16)
        Me.Label119.TabIndex = 10020
        Me.Label119.Text = "0.0"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label32.Location = New System.Drawing.Point(239, 145)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 16)
        Me.Label32.TabIndex = 10020
        Me.Label32.Text = "0.0"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label94)
        Me.GroupBox6.Controls.Add(Me.Label93)
        Me.GroupBox6.Controls.Add(Me.Label92)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label81)
        Me.GroupBox6.Controls.Add(Me.Label80)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(6, 223)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(325, 135)
        Me.GroupBox6.TabIndex = 10003
        Me.GroupBox6.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 10032
        Me.PictureBox2.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label40.Location = New System.Drawing.Point(226, 42)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(74, 16)
        Me.Label40.TabIndex = 10027
        Me.Label40.Text = "BMU12-32"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label39.Location = New System.Drawing.Point(226, 20)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(74, 16)
        Me.Label39.TabIndex = 10026
        Me.Label39.Text = "BMU12-32"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label48.Location = New System.Drawing.Point(97, 108)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 16)
        Me.Label48.TabIndex = 10025
        Me.Label48.Text = "0.000"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label94.Location = New System.Drawing.Point(97, 86)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(47, 16)
        Me.Label94.TabIndex = 10025
        Me.Label94.Text = "0.000"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label93.Location = New System.Drawing.Point(85, 64)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(59, 16)
        Me.Label93.TabIndex = 10024
        Me.Label93.Text = "0.000"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label92.Location = New System.Drawing.Point(84, 42)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(60, 16)
        Me.Label92.TabIndex = 10023
        Me.Label92.Text = "0.000"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label35.Location = New System.Drawing.Point(84, 20)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 16)
        Me.Label35.TabIndex = 10022
        Me.Label35.Text = "0.000"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(150, 108)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 16)
        Me.Label34.TabIndex = 10022
        Me.Label34.Text = "A"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(150, 86)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 16)
        Me.Label81.TabIndex = 10022
        Me.Label81.Text = "V"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(150, 64)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(28, 16)
        Me.Label80.TabIndex = 10021
        Me.Label80.Text = "mV"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(150, 42)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(28, 16)
        Me.Label74.TabIndex = 10020
        Me.Label74.Text = "mV"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(150, 20)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(28, 16)
        Me.Label79.TabIndex = 10019
        Me.Label79.Text = "mV"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.Location = New System.Drawing.Point(189, 43)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(35, 14)
        Me.Label38.TabIndex = 10019
        Me.Label38.Text = "编号"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.Location = New System.Drawing.Point(189, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 14)
        Me.Label37.TabIndex = 10018
        Me.Label37.Text = "编号"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 109)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 14)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "簇间电流差"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 87)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 14)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "簇间电压差"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 65)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 14)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "平均电压"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 14)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "最低电压"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "最高电压"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label22.Location = New System.Drawing.Point(59, 169)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 16)
        Me.Label22.TabIndex = 10019
        Me.Label22.Text = "0.0"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label91.Location = New System.Drawing.Point(59, 145)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(53, 16)
        Me.Label91.TabIndex = 27
        Me.Label91.Text = "0.0"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(295, 145)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(17, 16)
        Me.Label78.TabIndex = 10018
        Me.Label78.Text = "A"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(115, 169)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(20, 16)
        Me.Label72.TabIndex = 28
        Me.Label72.Text = "%"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label36.Location = New System.Drawing.Point(34, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 14)
        Me.Label36.TabIndex = 10017
        Me.Label36.Text = "系统状态"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(115, 145)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 16)
        Me.Label73.TabIndex = 27
        Me.Label73.Text = "V"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 170)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 14)
        Me.Label19.TabIndex = 10013
        Me.Label19.Text = "SOH"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(114, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 14)
        Me.Label18.TabIndex = 10012
        Me.Label18.Text = "---"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(49, 14)
        Me.Label28.TabIndex = 10008
        Me.Label28.Text = "总电压"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label108.Location = New System.Drawing.Point(178, 171)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(63, 14)
        Me.Label108.TabIndex = 10011
        Me.Label108.Text = "HBCU个数"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label33.Location = New System.Drawing.Point(178, 146)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 14)
        Me.Label33.TabIndex = 10011
        Me.Label33.Text = "总电流"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.PictureBox3)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Label96)
        Me.GroupBox11.Controls.Add(Me.Label95)
        Me.GroupBox11.Controls.Add(Me.Label82)
        Me.GroupBox11.Controls.Add(Me.Label84)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.Label44)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(6, 364)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(325, 73)
        Me.GroupBox11.TabIndex = 10004
        Me.GroupBox11.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(9, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 10022
        Me.PictureBox3.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label42.Location = New System.Drawing.Point(219, 51)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 16)
        Me.Label42.TabIndex = 10030
        Me.Label42.Text = "BMU12-32"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label41.Location = New System.Drawing.Point(219, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(74, 16)
        Me.Label41.TabIndex = 10028
        Me.Label41.Text = "BMU12-32"
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label96.Location = New System.Drawing.Point(90, 51)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(50, 16)
        Me.Label96.TabIndex = 10027
        Me.Label96.Text = "0"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label95.Location = New System.Drawing.Point(93, 28)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(47, 16)
        Me.Label95.TabIndex = 10026
        Me.Label95.Text = "0"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(143, 51)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(24, 16)
        Me.Label82.TabIndex = 10024
        Me.Label82.Text = "°C"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(143, 28)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(24, 16)
        Me.Label84.TabIndex = 10023
        Me.Label84.Text = "°C"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.Location = New System.Drawing.Point(182, 52)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 14)
        Me.Label43.TabIndex = 10023
        Me.Label43.Text = "编号"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label44.Location = New System.Drawing.Point(182, 29)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(35, 14)
        Me.Label44.TabIndex = 10020
        Me.Label44.Text = "编号"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 14)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "最低温度"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 14)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "最高温度"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.电池1
        Me.PictureBox1.Location = New System.Drawing.Point(59, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 91)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10004
        Me.PictureBox1.TabStop = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Controls.Add(Me.Label103)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.Label90)
        Me.GroupBox12.Controls.Add(Me.Label87)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.Label4)
        Me.GroupBox12.Controls.Add(Me.Label5)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(359, 677)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(284, 90)
        Me.GroupBox12.TabIndex = 10005
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "绝缘"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label47.Location = New System.Drawing.Point(166, 69)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 16)
        Me.Label47.TabIndex = 10035
        Me.Label47.Text = "0"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label103.Location = New System.Drawing.Point(166, 47)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(60, 16)
        Me.Label103.TabIndex = 10035
        Me.Label103.Text = "0"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label102.Location = New System.Drawing.Point(166, 24)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(60, 16)
        Me.Label102.TabIndex = 10034
        Me.Label102.Text = "0"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(231, 69)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(26, 16)
        Me.Label46.TabIndex = 10031
        Me.Label46.Text = "kΩ"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(231, 47)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(26, 16)
        Me.Label90.TabIndex = 10031
        Me.Label90.Text = "kΩ"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(231, 24)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(26, 16)
        Me.Label87.TabIndex = 10028
        Me.Label87.Text = "kΩ"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 71)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 14)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "系统绝缘阻值"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "负极绝缘阻值"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "正极绝缘阻值"
        '
        'ToolTip1
        '
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(265, -14)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Frm_BAUData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 832)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_BAUData"
        Me.Text = "frmWatch"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBoxOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOut4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIn3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
