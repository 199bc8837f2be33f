Partial Class Frm_Module
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.txt_Port3 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Net3_MAC6 = New System.Windows.Forms.TextBox
        Me.Net3_MAC5 = New System.Windows.Forms.TextBox
        Me.Net3_MAC4 = New System.Windows.Forms.TextBox
        Me.Net3_MAC3 = New System.Windows.Forms.TextBox
        Me.Net3_MAC2 = New System.Windows.Forms.TextBox
        Me.Net3_MAC1 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.Net3_IpAddr2 = New UserControl.IpAddr
        Me.Label18 = New System.Windows.Forms.Label
        Me.Net3_IpAddr1 = New UserControl.IpAddr
        Me.Net3_IpAddr4 = New UserControl.IpAddr
        Me.Net3_IpAddr3 = New UserControl.IpAddr
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txt_Port2 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Net2_MAC6 = New System.Windows.Forms.TextBox
        Me.Net2_MAC5 = New System.Windows.Forms.TextBox
        Me.Net2_MAC4 = New System.Windows.Forms.TextBox
        Me.Net2_MAC3 = New System.Windows.Forms.TextBox
        Me.Net2_MAC2 = New System.Windows.Forms.TextBox
        Me.Net2_MAC1 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.Net2_IpAddr2 = New UserControl.IpAddr
        Me.Label12 = New System.Windows.Forms.Label
        Me.Net2_IpAddr1 = New UserControl.IpAddr
        Me.Net2_IpAddr4 = New UserControl.IpAddr
        Me.Net2_IpAddr3 = New UserControl.IpAddr
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txt_Port1 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Net1_MAC6 = New System.Windows.Forms.TextBox
        Me.Net1_MAC5 = New System.Windows.Forms.TextBox
        Me.Net1_MAC4 = New System.Windows.Forms.TextBox
        Me.Net1_MAC3 = New System.Windows.Forms.TextBox
        Me.Net1_MAC2 = New System.Windows.Forms.TextBox
        Me.Net1_MAC1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Net1_IpAddr2 = New UserControl.IpAddr
        Me.Label4 = New System.Windows.Forms.Label
        Me.Net1_IpAddr1 = New UserControl.IpAddr
        Me.Net1_IpAddr4 = New UserControl.IpAddr
        Me.Net1_IpAddr3 = New UserControl.IpAddr
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel2)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(758, 552)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "模块选项"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 527)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel9)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(11, 100)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(722, 131)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "网口1"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txt_Port3)
        Me.Panel9.Controls.Add(Me.Label22)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Controls.Add(Me.Net3_IpAddr2)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.Net3_IpAddr1)
        Me.Panel9.Controls.Add(Me.Net3_IpAddr4)
        Me.Panel9.Controls.Add(Me.Net3_IpAddr3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 19)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(716, 109)
        Me.Panel9.TabIndex = 52
        '
        'txt_Port3
        '
        Me.txt_Port3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.txt_Port3.Location = New System.Drawing.Point(446, 13)
        Me.txt_Port3.Name = "txt_Port3"
        Me.txt_Port3.Size = New System.Drawing.Size(77, 23)
        Me.txt_Port3.TabIndex = 57
        Me.txt_Port3.Text = "502"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(350, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 19)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "端口号"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.TextBox42)
        Me.Panel10.Controls.Add(Me.TextBox43)
        Me.Panel10.Controls.Add(Me.TextBox44)
        Me.Panel10.Controls.Add(Me.TextBox45)
        Me.Panel10.Controls.Add(Me.TextBox46)
        Me.Panel10.Controls.Add(Me.TextBox47)
        Me.Panel10.Controls.Add(Me.TextBox48)
        Me.Panel10.Controls.Add(Me.TextBox49)
        Me.Panel10.Controls.Add(Me.TextBox50)
        Me.Panel10.Controls.Add(Me.TextBox51)
        Me.Panel10.Controls.Add(Me.TextBox52)
        Me.Panel10.Controls.Add(Me.TextBox53)
        Me.Panel10.Location = New System.Drawing.Point(699, 70)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(239, 25)
        Me.Panel10.TabIndex = 53
        Me.Panel10.Visible = False
        '
        'TextBox42
        '
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox42.Location = New System.Drawing.Point(199, 5)
        Me.TextBox42.MaxLength = 2
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(27, 16)
        Me.TextBox42.TabIndex = 15
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox43
        '
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox43.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox43.Location = New System.Drawing.Point(159, 5)
        Me.TextBox43.MaxLength = 2
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(27, 16)
        Me.TextBox43.TabIndex = 15
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox44
        '
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox44.Location = New System.Drawing.Point(120, 5)
        Me.TextBox44.MaxLength = 2
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(27, 16)
        Me.TextBox44.TabIndex = 15
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox45.Location = New System.Drawing.Point(81, 5)
        Me.TextBox45.MaxLength = 2
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(27, 16)
        Me.TextBox45.TabIndex = 15
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox46
        '
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox46.Location = New System.Drawing.Point(42, 5)
        Me.TextBox46.MaxLength = 2
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(27, 16)
        Me.TextBox46.TabIndex = 15
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox47
        '
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox47.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox47.Location = New System.Drawing.Point(3, 5)
        Me.TextBox47.MaxLength = 2
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(27, 16)
        Me.TextBox47.TabIndex = 15
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox48
        '
        Me.TextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox48.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox48.Location = New System.Drawing.Point(190, 6)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(6, 14)
        Me.TextBox48.TabIndex = 13
        Me.TextBox48.Text = "-"
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox49
        '
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox49.Location = New System.Drawing.Point(111, 7)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(6, 14)
        Me.TextBox49.TabIndex = 14
        Me.TextBox49.Text = "-"
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox50
        '
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox50.Location = New System.Drawing.Point(150, 7)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(6, 14)
        Me.TextBox50.TabIndex = 13
        Me.TextBox50.Text = "-"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox51
        '
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox51.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox51.Location = New System.Drawing.Point(73, 7)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(6, 14)
        Me.TextBox51.TabIndex = 13
        Me.TextBox51.Text = "-"
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox52
        '
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox52.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox52.Location = New System.Drawing.Point(34, 7)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(6, 14)
        Me.TextBox52.TabIndex = 12
        Me.TextBox52.Text = "-"
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox53
        '
        Me.TextBox53.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox53.Location = New System.Drawing.Point(2, 2)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(226, 21)
        Me.TextBox53.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(611, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 19)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "MAC地址"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(15, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 19)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "IP地址"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(15, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 19)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "默认网关"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(350, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 19)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "子网掩码"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(603, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 19)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "DNS地址"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Visible = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Net3_MAC6)
        Me.Panel11.Controls.Add(Me.Net3_MAC5)
        Me.Panel11.Controls.Add(Me.Net3_MAC4)
        Me.Panel11.Controls.Add(Me.Net3_MAC3)
        Me.Panel11.Controls.Add(Me.Net3_MAC2)
        Me.Panel11.Controls.Add(Me.Net3_MAC1)
        Me.Panel11.Controls.Add(Me.TextBox60)
        Me.Panel11.Controls.Add(Me.TextBox61)
        Me.Panel11.Controls.Add(Me.TextBox62)
        Me.Panel11.Controls.Add(Me.TextBox63)
        Me.Panel11.Controls.Add(Me.TextBox64)
        Me.Panel11.Location = New System.Drawing.Point(103, 72)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(239, 25)
        Me.Panel11.TabIndex = 51
        '
        'Net3_MAC6
        '
        Me.Net3_MAC6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net3_MAC6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net3_MAC6.Location = New System.Drawing.Point(199, 5)
        Me.Net3_MAC6.MaxLength = 2
        Me.Net3_MAC6.Name = "Net3_MAC6"
        Me.Net3_MAC6.ReadOnly = True
        Me.Net3_MAC6.Size = New System.Drawing.Size(27, 16)
        Me.Net3_MAC6.TabIndex = 15
        Me.Net3_MAC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net3_MAC5
        '
        Me.Net3_MAC5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net3_MAC5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net3_MAC5.Location = New System.Drawing.Point(159, 5)
        Me.Net3_MAC5.MaxLength = 2
        Me.Net3_MAC5.Name = "Net3_MAC5"
        Me.Net3_MAC5.ReadOnly = True
        Me.Net3_MAC5.Size = New System.Drawing.Size(27, 16)
        Me.Net3_MAC5.TabIndex = 15
        Me.Net3_MAC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net3_MAC4
        '
        Me.Net3_MAC4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net3_MAC4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net3_MAC4.Location = New System.Drawing.Point(120, 5)
        Me.Net3_MAC4.MaxLength = 2
        Me.Net3_MAC4.Name = "Net3_MAC4"
        Me.Net3_MAC4.ReadOnly = True
        Me.Net3_MAC4.Size = New System.Drawing.Size(27, 16)
        Me.Net3_MAC4.TabIndex = 15
        Me.Net3_MAC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net3_MAC3
        '
        Me.Net3_MAC3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net3_MAC3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net3_MAC3.Location = New System.Drawing.Point(81, 5)
        Me.Net3_MAC3.MaxLength = 2
        Me.Net3_MAC3.Name = "Net3_MAC3"
        Me.Net3_MAC3.ReadOnly = True
        Me.Net3_MAC3.Size = New System.Drawing.Size(27, 16)
        Me.Net3_MAC3.TabIndex = 15
        Me.Net3_MAC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net3_MAC2
        '
        Me.Net3_MAC2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net3_MAC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net3_MAC2.Location = New System.Drawing.Point(42, 5)
        Me.Net3_MAC2.MaxLength = 2
        Me.Net3_MAC2.Name = "Net3_MAC2"
        Me.Net3_MAC2.ReadOnly = True
        Me.Net3_MAC2.Size = New System.Drawing.Size(27, 16)
        Me.Net3_MAC2.TabIndex = 15
        Me.Net3_MAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net3_MAC1
        '
        Me.Net3_MAC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net3_MAC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net3_MAC1.Location = New System.Drawing.Point(3, 5)
        Me.Net3_MAC1.MaxLength = 2
        Me.Net3_MAC1.Name = "Net3_MAC1"
        Me.Net3_MAC1.ReadOnly = True
        Me.Net3_MAC1.Size = New System.Drawing.Size(27, 16)
        Me.Net3_MAC1.TabIndex = 15
        Me.Net3_MAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox60
        '
        Me.TextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox60.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox60.Location = New System.Drawing.Point(190, 6)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(6, 14)
        Me.TextBox60.TabIndex = 13
        Me.TextBox60.TabStop = False
        Me.TextBox60.Text = "-"
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox61
        '
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox61.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox61.Location = New System.Drawing.Point(111, 7)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(6, 14)
        Me.TextBox61.TabIndex = 14
        Me.TextBox61.TabStop = False
        Me.TextBox61.Text = "-"
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox62
        '
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox62.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox62.Location = New System.Drawing.Point(150, 7)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.ReadOnly = True
        Me.TextBox62.Size = New System.Drawing.Size(6, 14)
        Me.TextBox62.TabIndex = 13
        Me.TextBox62.TabStop = False
        Me.TextBox62.Text = "-"
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox63
        '
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox63.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox63.Location = New System.Drawing.Point(73, 7)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(6, 14)
        Me.TextBox63.TabIndex = 13
        Me.TextBox63.TabStop = False
        Me.TextBox63.Text = "-"
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox64
        '
        Me.TextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox64.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox64.Location = New System.Drawing.Point(34, 7)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(6, 14)
        Me.TextBox64.TabIndex = 12
        Me.TextBox64.TabStop = False
        Me.TextBox64.Text = "-"
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net3_IpAddr2
        '
        Me.Net3_IpAddr2.Addr1 = CType(192, Long)
        Me.Net3_IpAddr2.Addr2 = CType(168, Long)
        Me.Net3_IpAddr2.Addr3 = CType(0, Long)
        Me.Net3_IpAddr2.Addr4 = CType(1, Long)
        Me.Net3_IpAddr2.BackColor = System.Drawing.SystemColors.Control
        Me.Net3_IpAddr2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net3_IpAddr2.ForeColor = System.Drawing.Color.Black
        Me.Net3_IpAddr2.IpAddress = "192.168.0.1"
        Me.Net3_IpAddr2.Location = New System.Drawing.Point(446, 43)
        Me.Net3_IpAddr2.Name = "Net3_IpAddr2"
        Me.Net3_IpAddr2.Size = New System.Drawing.Size(151, 21)
        Me.Net3_IpAddr2.TabIndex = 52
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(15, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 19)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "MAC地址"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Net3_IpAddr1
        '
        Me.Net3_IpAddr1.Addr1 = CType(192, Long)
        Me.Net3_IpAddr1.Addr2 = CType(168, Long)
        Me.Net3_IpAddr1.Addr3 = CType(0, Long)
        Me.Net3_IpAddr1.Addr4 = CType(1, Long)
        Me.Net3_IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.Net3_IpAddr1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net3_IpAddr1.ForeColor = System.Drawing.Color.Black
        Me.Net3_IpAddr1.IpAddress = "192.168.0.1"
        Me.Net3_IpAddr1.Location = New System.Drawing.Point(103, 15)
        Me.Net3_IpAddr1.Name = "Net3_IpAddr1"
        Me.Net3_IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.Net3_IpAddr1.TabIndex = 52
        '
        'Net3_IpAddr4
        '
        Me.Net3_IpAddr4.Addr1 = CType(192, Long)
        Me.Net3_IpAddr4.Addr2 = CType(168, Long)
        Me.Net3_IpAddr4.Addr3 = CType(0, Long)
        Me.Net3_IpAddr4.Addr4 = CType(1, Long)
        Me.Net3_IpAddr4.BackColor = System.Drawing.SystemColors.Control
        Me.Net3_IpAddr4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net3_IpAddr4.ForeColor = System.Drawing.Color.Black
        Me.Net3_IpAddr4.IpAddress = "192.168.0.1"
        Me.Net3_IpAddr4.Location = New System.Drawing.Point(699, 45)
        Me.Net3_IpAddr4.Name = "Net3_IpAddr4"
        Me.Net3_IpAddr4.Size = New System.Drawing.Size(207, 21)
        Me.Net3_IpAddr4.TabIndex = 52
        Me.Net3_IpAddr4.Visible = False
        '
        'Net3_IpAddr3
        '
        Me.Net3_IpAddr3.Addr1 = CType(192, Long)
        Me.Net3_IpAddr3.Addr2 = CType(168, Long)
        Me.Net3_IpAddr3.Addr3 = CType(0, Long)
        Me.Net3_IpAddr3.Addr4 = CType(1, Long)
        Me.Net3_IpAddr3.BackColor = System.Drawing.SystemColors.Control
        Me.Net3_IpAddr3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net3_IpAddr3.ForeColor = System.Drawing.Color.Black
        Me.Net3_IpAddr3.IpAddress = "192.168.0.1"
        Me.Net3_IpAddr3.Location = New System.Drawing.Point(103, 43)
        Me.Net3_IpAddr3.Name = "Net3_IpAddr3"
        Me.Net3_IpAddr3.Size = New System.Drawing.Size(151, 21)
        Me.Net3_IpAddr3.TabIndex = 52
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 243)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(722, 131)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "网口2"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txt_Port2)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.Net2_IpAddr2)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Net2_IpAddr1)
        Me.Panel6.Controls.Add(Me.Net2_IpAddr4)
        Me.Panel6.Controls.Add(Me.Net2_IpAddr3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(716, 109)
        Me.Panel6.TabIndex = 52
        '
        'txt_Port2
        '
        Me.txt_Port2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.txt_Port2.Location = New System.Drawing.Point(446, 13)
        Me.txt_Port2.Name = "txt_Port2"
        Me.txt_Port2.Size = New System.Drawing.Size(77, 23)
        Me.txt_Port2.TabIndex = 56
        Me.txt_Port2.Text = "502"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(350, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 19)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "端口号"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.TextBox19)
        Me.Panel7.Controls.Add(Me.TextBox20)
        Me.Panel7.Controls.Add(Me.TextBox21)
        Me.Panel7.Controls.Add(Me.TextBox22)
        Me.Panel7.Controls.Add(Me.TextBox23)
        Me.Panel7.Controls.Add(Me.TextBox24)
        Me.Panel7.Controls.Add(Me.TextBox25)
        Me.Panel7.Controls.Add(Me.TextBox26)
        Me.Panel7.Controls.Add(Me.TextBox27)
        Me.Panel7.Controls.Add(Me.TextBox28)
        Me.Panel7.Controls.Add(Me.TextBox29)
        Me.Panel7.Controls.Add(Me.TextBox30)
        Me.Panel7.Location = New System.Drawing.Point(699, 70)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(239, 25)
        Me.Panel7.TabIndex = 53
        Me.Panel7.Visible = False
        '
        'TextBox19
        '
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox19.Location = New System.Drawing.Point(199, 5)
        Me.TextBox19.MaxLength = 2
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(27, 16)
        Me.TextBox19.TabIndex = 15
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox20.Location = New System.Drawing.Point(159, 5)
        Me.TextBox20.MaxLength = 2
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(27, 16)
        Me.TextBox20.TabIndex = 15
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox21.Location = New System.Drawing.Point(120, 5)
        Me.TextBox21.MaxLength = 2
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(27, 16)
        Me.TextBox21.TabIndex = 15
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox22.Location = New System.Drawing.Point(81, 5)
        Me.TextBox22.MaxLength = 2
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(27, 16)
        Me.TextBox22.TabIndex = 15
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox23
        '
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox23.Location = New System.Drawing.Point(42, 5)
        Me.TextBox23.MaxLength = 2
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(27, 16)
        Me.TextBox23.TabIndex = 15
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox24.Location = New System.Drawing.Point(3, 5)
        Me.TextBox24.MaxLength = 2
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(27, 16)
        Me.TextBox24.TabIndex = 15
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox25
        '
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(190, 6)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(6, 14)
        Me.TextBox25.TabIndex = 13
        Me.TextBox25.Text = "-"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox26.Location = New System.Drawing.Point(111, 7)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(6, 14)
        Me.TextBox26.TabIndex = 14
        Me.TextBox26.Text = "-"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox27.Location = New System.Drawing.Point(150, 7)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(6, 14)
        Me.TextBox27.TabIndex = 13
        Me.TextBox27.Text = "-"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox28
        '
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox28.Location = New System.Drawing.Point(73, 7)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(6, 14)
        Me.TextBox28.TabIndex = 13
        Me.TextBox28.Text = "-"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox29.Location = New System.Drawing.Point(34, 7)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(6, 14)
        Me.TextBox29.TabIndex = 12
        Me.TextBox29.Text = "-"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox30
        '
        Me.TextBox30.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox30.Location = New System.Drawing.Point(2, 2)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(226, 21)
        Me.TextBox30.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(611, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 19)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "MAC地址"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(15, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 19)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "IP地址"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(15, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 19)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "默认网关"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(350, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 19)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "子网掩码"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(603, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 19)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "DNS地址"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Net2_MAC6)
        Me.Panel8.Controls.Add(Me.Net2_MAC5)
        Me.Panel8.Controls.Add(Me.Net2_MAC4)
        Me.Panel8.Controls.Add(Me.Net2_MAC3)
        Me.Panel8.Controls.Add(Me.Net2_MAC2)
        Me.Panel8.Controls.Add(Me.Net2_MAC1)
        Me.Panel8.Controls.Add(Me.TextBox37)
        Me.Panel8.Controls.Add(Me.TextBox38)
        Me.Panel8.Controls.Add(Me.TextBox39)
        Me.Panel8.Controls.Add(Me.TextBox40)
        Me.Panel8.Controls.Add(Me.TextBox41)
        Me.Panel8.Location = New System.Drawing.Point(103, 72)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(239, 25)
        Me.Panel8.TabIndex = 51
        '
        'Net2_MAC6
        '
        Me.Net2_MAC6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net2_MAC6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net2_MAC6.Location = New System.Drawing.Point(199, 5)
        Me.Net2_MAC6.MaxLength = 2
        Me.Net2_MAC6.Name = "Net2_MAC6"
        Me.Net2_MAC6.ReadOnly = True
        Me.Net2_MAC6.Size = New System.Drawing.Size(27, 16)
        Me.Net2_MAC6.TabIndex = 15
        Me.Net2_MAC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net2_MAC5
        '
        Me.Net2_MAC5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net2_MAC5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net2_MAC5.Location = New System.Drawing.Point(159, 5)
        Me.Net2_MAC5.MaxLength = 2
        Me.Net2_MAC5.Name = "Net2_MAC5"
        Me.Net2_MAC5.ReadOnly = True
        Me.Net2_MAC5.Size = New System.Drawing.Size(27, 16)
        Me.Net2_MAC5.TabIndex = 15
        Me.Net2_MAC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net2_MAC4
        '
        Me.Net2_MAC4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net2_MAC4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net2_MAC4.Location = New System.Drawing.Point(120, 5)
        Me.Net2_MAC4.MaxLength = 2
        Me.Net2_MAC4.Name = "Net2_MAC4"
        Me.Net2_MAC4.ReadOnly = True
        Me.Net2_MAC4.Size = New System.Drawing.Size(27, 16)
        Me.Net2_MAC4.TabIndex = 15
        Me.Net2_MAC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net2_MAC3
        '
        Me.Net2_MAC3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net2_MAC3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net2_MAC3.Location = New System.Drawing.Point(81, 5)
        Me.Net2_MAC3.MaxLength = 2
        Me.Net2_MAC3.Name = "Net2_MAC3"
        Me.Net2_MAC3.ReadOnly = True
        Me.Net2_MAC3.Size = New System.Drawing.Size(27, 16)
        Me.Net2_MAC3.TabIndex = 15
        Me.Net2_MAC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net2_MAC2
        '
        Me.Net2_MAC2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net2_MAC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net2_MAC2.Location = New System.Drawing.Point(42, 5)
        Me.Net2_MAC2.MaxLength = 2
        Me.Net2_MAC2.Name = "Net2_MAC2"
        Me.Net2_MAC2.ReadOnly = True
        Me.Net2_MAC2.Size = New System.Drawing.Size(27, 16)
        Me.Net2_MAC2.TabIndex = 15
        Me.Net2_MAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net2_MAC1
        '
        Me.Net2_MAC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net2_MAC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net2_MAC1.Location = New System.Drawing.Point(3, 5)
        Me.Net2_MAC1.MaxLength = 2
        Me.Net2_MAC1.Name = "Net2_MAC1"
        Me.Net2_MAC1.ReadOnly = True
        Me.Net2_MAC1.Size = New System.Drawing.Size(27, 16)
        Me.Net2_MAC1.TabIndex = 15
        Me.Net2_MAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox37
        '
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox37.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox37.Location = New System.Drawing.Point(190, 6)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(6, 14)
        Me.TextBox37.TabIndex = 13
        Me.TextBox37.TabStop = False
        Me.TextBox37.Text = "-"
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox38.Location = New System.Drawing.Point(111, 7)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(6, 14)
        Me.TextBox38.TabIndex = 14
        Me.TextBox38.TabStop = False
        Me.TextBox38.Text = "-"
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox39
        '
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox39.Location = New System.Drawing.Point(150, 7)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(6, 14)
        Me.TextBox39.TabIndex = 13
        Me.TextBox39.TabStop = False
        Me.TextBox39.Text = "-"
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox40
        '
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox40.Location = New System.Drawing.Point(73, 7)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(6, 14)
        Me.TextBox40.TabIndex = 13
        Me.TextBox40.TabStop = False
        Me.TextBox40.Text = "-"
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox41
        '
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox41.Location = New System.Drawing.Point(34, 7)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(6, 14)
        Me.TextBox41.TabIndex = 12
        Me.TextBox41.TabStop = False
        Me.TextBox41.Text = "-"
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net2_IpAddr2
        '
        Me.Net2_IpAddr2.Addr1 = CType(192, Long)
        Me.Net2_IpAddr2.Addr2 = CType(168, Long)
        Me.Net2_IpAddr2.Addr3 = CType(0, Long)
        Me.Net2_IpAddr2.Addr4 = CType(1, Long)
        Me.Net2_IpAddr2.BackColor = System.Drawing.SystemColors.Control
        Me.Net2_IpAddr2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net2_IpAddr2.ForeColor = System.Drawing.Color.Black
        Me.Net2_IpAddr2.IpAddress = "192.168.0.1"
        Me.Net2_IpAddr2.Location = New System.Drawing.Point(446, 43)
        Me.Net2_IpAddr2.Name = "Net2_IpAddr2"
        Me.Net2_IpAddr2.Size = New System.Drawing.Size(151, 21)
        Me.Net2_IpAddr2.TabIndex = 52
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(15, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 19)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "MAC地址"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Net2_IpAddr1
        '
        Me.Net2_IpAddr1.Addr1 = CType(192, Long)
        Me.Net2_IpAddr1.Addr2 = CType(168, Long)
        Me.Net2_IpAddr1.Addr3 = CType(0, Long)
        Me.Net2_IpAddr1.Addr4 = CType(1, Long)
        Me.Net2_IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.Net2_IpAddr1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net2_IpAddr1.ForeColor = System.Drawing.Color.Black
        Me.Net2_IpAddr1.IpAddress = "192.168.0.1"
        Me.Net2_IpAddr1.Location = New System.Drawing.Point(103, 15)
        Me.Net2_IpAddr1.Name = "Net2_IpAddr1"
        Me.Net2_IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.Net2_IpAddr1.TabIndex = 52
        '
        'Net2_IpAddr4
        '
        Me.Net2_IpAddr4.Addr1 = CType(192, Long)
        Me.Net2_IpAddr4.Addr2 = CType(168, Long)
        Me.Net2_IpAddr4.Addr3 = CType(0, Long)
        Me.Net2_IpAddr4.Addr4 = CType(1, Long)
        Me.Net2_IpAddr4.BackColor = System.Drawing.SystemColors.Control
        Me.Net2_IpAddr4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net2_IpAddr4.ForeColor = System.Drawing.Color.Black
        Me.Net2_IpAddr4.IpAddress = "192.168.0.1"
        Me.Net2_IpAddr4.Location = New System.Drawing.Point(699, 45)
        Me.Net2_IpAddr4.Name = "Net2_IpAddr4"
        Me.Net2_IpAddr4.Size = New System.Drawing.Size(207, 21)
        Me.Net2_IpAddr4.TabIndex = 52
        Me.Net2_IpAddr4.Visible = False
        '
        'Net2_IpAddr3
        '
        Me.Net2_IpAddr3.Addr1 = CType(192, Long)
        Me.Net2_IpAddr3.Addr2 = CType(168, Long)
        Me.Net2_IpAddr3.Addr3 = CType(0, Long)
        Me.Net2_IpAddr3.Addr4 = CType(1, Long)
        Me.Net2_IpAddr3.BackColor = System.Drawing.SystemColors.Control
        Me.Net2_IpAddr3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net2_IpAddr3.ForeColor = System.Drawing.Color.Black
        Me.Net2_IpAddr3.IpAddress = "192.168.0.1"
        Me.Net2_IpAddr3.Location = New System.Drawing.Point(103, 43)
        Me.Net2_IpAddr3.Name = "Net2_IpAddr3"
        Me.Net2_IpAddr3.Size = New System.Drawing.Size(151, 21)
        Me.Net2_IpAddr3.TabIndex = 52
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 386)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(722, 131)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "网口3"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txt_Port1)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Net1_IpAddr2)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Net1_IpAddr1)
        Me.Panel3.Controls.Add(Me.Net1_IpAddr4)
        Me.Panel3.Controls.Add(Me.Net1_IpAddr3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(716, 109)
        Me.Panel3.TabIndex = 52
        '
        'txt_Port1
        '
        Me.txt_Port1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.txt_Port1.Location = New System.Drawing.Point(446, 13)
        Me.txt_Port1.Name = "txt_Port1"
        Me.txt_Port1.Size = New System.Drawing.Size(77, 23)
        Me.txt_Port1.TabIndex = 55
        Me.txt_Port1.Text = "502"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(350, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 19)
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "端口号"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TextBox3)
        Me.Panel4.Controls.Add(Me.TextBox4)
        Me.Panel4.Controls.Add(Me.TextBox5)
        Me.Panel4.Controls.Add(Me.TextBox9)
        Me.Panel4.Controls.Add(Me.TextBox11)
        Me.Panel4.Controls.Add(Me.TextBox12)
        Me.Panel4.Controls.Add(Me.TextBox13)
        Me.Panel4.Controls.Add(Me.TextBox14)
        Me.Panel4.Controls.Add(Me.TextBox15)
        Me.Panel4.Controls.Add(Me.TextBox16)
        Me.Panel4.Controls.Add(Me.TextBox17)
        Me.Panel4.Controls.Add(Me.TextBox18)
        Me.Panel4.Location = New System.Drawing.Point(699, 70)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(239, 25)
        Me.Panel4.TabIndex = 53
        Me.Panel4.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox3.Location = New System.Drawing.Point(199, 5)
        Me.TextBox3.MaxLength = 2
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(27, 16)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox4.Location = New System.Drawing.Point(159, 5)
        Me.TextBox4.MaxLength = 2
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(27, 16)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox5.Location = New System.Drawing.Point(120, 5)
        Me.TextBox5.MaxLength = 2
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(27, 16)
        Me.TextBox5.TabIndex = 15
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox9.Location = New System.Drawing.Point(81, 5)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(27, 16)
        Me.TextBox9.TabIndex = 15
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox11.Location = New System.Drawing.Point(42, 5)
        Me.TextBox11.MaxLength = 2
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(27, 16)
        Me.TextBox11.TabIndex = 15
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox12.Location = New System.Drawing.Point(3, 5)
        Me.TextBox12.MaxLength = 2
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(27, 16)
        Me.TextBox12.TabIndex = 15
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(190, 6)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(6, 14)
        Me.TextBox13.TabIndex = 13
        Me.TextBox13.Text = "-"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox14.Location = New System.Drawing.Point(111, 7)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(6, 14)
        Me.TextBox14.TabIndex = 14
        Me.TextBox14.Text = "-"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox15.Location = New System.Drawing.Point(150, 7)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(6, 14)
        Me.TextBox15.TabIndex = 13
        Me.TextBox15.Text = "-"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox16.Location = New System.Drawing.Point(73, 7)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(6, 14)
        Me.TextBox16.TabIndex = 13
        Me.TextBox16.Text = "-"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox17.Location = New System.Drawing.Point(34, 7)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(6, 14)
        Me.TextBox17.TabIndex = 12
        Me.TextBox17.Text = "-"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox18.Location = New System.Drawing.Point(2, 2)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(226, 21)
        Me.TextBox18.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(611, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 19)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "MAC地址"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(15, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 19)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "IP地址"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(15, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 19)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "默认网关"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(350, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 19)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "子网掩码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(603, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 19)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "DNS地址"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Net1_MAC6)
        Me.Panel5.Controls.Add(Me.Net1_MAC5)
        Me.Panel5.Controls.Add(Me.Net1_MAC4)
        Me.Panel5.Controls.Add(Me.Net1_MAC3)
        Me.Panel5.Controls.Add(Me.Net1_MAC2)
        Me.Panel5.Controls.Add(Me.Net1_MAC1)
        Me.Panel5.Controls.Add(Me.TextBox2)
        Me.Panel5.Controls.Add(Me.TextBox8)
        Me.Panel5.Controls.Add(Me.TextBox10)
        Me.Panel5.Controls.Add(Me.TextBox7)
        Me.Panel5.Controls.Add(Me.TextBox6)
        Me.Panel5.Location = New System.Drawing.Point(103, 72)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(239, 25)
        Me.Panel5.TabIndex = 51
        '
        'Net1_MAC6
        '
        Me.Net1_MAC6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net1_MAC6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net1_MAC6.Location = New System.Drawing.Point(199, 5)
        Me.Net1_MAC6.MaxLength = 2
        Me.Net1_MAC6.Name = "Net1_MAC6"
        Me.Net1_MAC6.ReadOnly = True
        Me.Net1_MAC6.Size = New System.Drawing.Size(27, 16)
        Me.Net1_MAC6.TabIndex = 15
        Me.Net1_MAC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net1_MAC5
        '
        Me.Net1_MAC5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net1_MAC5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net1_MAC5.Location = New System.Drawing.Point(159, 5)
        Me.Net1_MAC5.MaxLength = 2
        Me.Net1_MAC5.Name = "Net1_MAC5"
        Me.Net1_MAC5.ReadOnly = True
        Me.Net1_MAC5.Size = New System.Drawing.Size(27, 16)
        Me.Net1_MAC5.TabIndex = 15
        Me.Net1_MAC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net1_MAC4
        '
        Me.Net1_MAC4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net1_MAC4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net1_MAC4.Location = New System.Drawing.Point(120, 5)
        Me.Net1_MAC4.MaxLength = 2
        Me.Net1_MAC4.Name = "Net1_MAC4"
        Me.Net1_MAC4.ReadOnly = True
        Me.Net1_MAC4.Size = New System.Drawing.Size(27, 16)
        Me.Net1_MAC4.TabIndex = 15
        Me.Net1_MAC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net1_MAC3
        '
        Me.Net1_MAC3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net1_MAC3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net1_MAC3.Location = New System.Drawing.Point(81, 5)
        Me.Net1_MAC3.MaxLength = 2
        Me.Net1_MAC3.Name = "Net1_MAC3"
        Me.Net1_MAC3.ReadOnly = True
        Me.Net1_MAC3.Size = New System.Drawing.Size(27, 16)
        Me.Net1_MAC3.TabIndex = 15
        Me.Net1_MAC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net1_MAC2
        '
        Me.Net1_MAC2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net1_MAC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net1_MAC2.Location = New System.Drawing.Point(42, 5)
        Me.Net1_MAC2.MaxLength = 2
        Me.Net1_MAC2.Name = "Net1_MAC2"
        Me.Net1_MAC2.ReadOnly = True
        Me.Net1_MAC2.Size = New System.Drawing.Size(27, 16)
        Me.Net1_MAC2.TabIndex = 15
        Me.Net1_MAC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net1_MAC1
        '
        Me.Net1_MAC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Net1_MAC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Net1_MAC1.Location = New System.Drawing.Point(3, 5)
        Me.Net1_MAC1.MaxLength = 2
        Me.Net1_MAC1.Name = "Net1_MAC1"
        Me.Net1_MAC1.ReadOnly = True
        Me.Net1_MAC1.Size = New System.Drawing.Size(27, 16)
        Me.Net1_MAC1.TabIndex = 15
        Me.Net1_MAC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox2.Location = New System.Drawing.Point(190, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(6, 14)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "-"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox8.Location = New System.Drawing.Point(111, 7)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(6, 14)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "-"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox10.Location = New System.Drawing.Point(150, 7)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(6, 14)
        Me.TextBox10.TabIndex = 13
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "-"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox7.Location = New System.Drawing.Point(73, 7)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(6, 14)
        Me.TextBox7.TabIndex = 13
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "-"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox6.Location = New System.Drawing.Point(34, 7)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(6, 14)
        Me.TextBox6.TabIndex = 12
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "-"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Net1_IpAddr2
        '
        Me.Net1_IpAddr2.Addr1 = CType(192, Long)
        Me.Net1_IpAddr2.Addr2 = CType(168, Long)
        Me.Net1_IpAddr2.Addr3 = CType(0, Long)
        Me.Net1_IpAddr2.Addr4 = CType(1, Long)
        Me.Net1_IpAddr2.BackColor = System.Drawing.SystemColors.Control
        Me.Net1_IpAddr2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net1_IpAddr2.ForeColor = System.Drawing.Color.Black
        Me.Net1_IpAddr2.IpAddress = "192.168.0.1"
        Me.Net1_IpAddr2.Location = New System.Drawing.Point(446, 43)
        Me.Net1_IpAddr2.Name = "Net1_IpAddr2"
        Me.Net1_IpAddr2.Size = New System.Drawing.Size(151, 21)
        Me.Net1_IpAddr2.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(15, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 19)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "MAC地址"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Net1_IpAddr1
        '
        Me.Net1_IpAddr1.Addr1 = CType(192, Long)
        Me.Net1_IpAddr1.Addr2 = CType(168, Long)
        Me.Net1_IpAddr1.Addr3 = CType(0, Long)
        Me.Net1_IpAddr1.Addr4 = CType(1, Long)
        Me.Net1_IpAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.Net1_IpAddr1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net1_IpAddr1.ForeColor = System.Drawing.Color.Black
        Me.Net1_IpAddr1.IpAddress = "192.168.0.1"
        Me.Net1_IpAddr1.Location = New System.Drawing.Point(103, 15)
        Me.Net1_IpAddr1.Name = "Net1_IpAddr1"
        Me.Net1_IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.Net1_IpAddr1.TabIndex = 52
        '
        'Net1_IpAddr4
        '
        Me.Net1_IpAddr4.Addr1 = CType(192, Long)
        Me.Net1_IpAddr4.Addr2 = CType(168, Long)
        Me.Net1_IpAddr4.Addr3 = CType(0, Long)
        Me.Net1_IpAddr4.Addr4 = CType(1, Long)
        Me.Net1_IpAddr4.BackColor = System.Drawing.SystemColors.Control
        Me.Net1_IpAddr4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net1_IpAddr4.ForeColor = System.Drawing.Color.Black
        Me.Net1_IpAddr4.IpAddress = "192.168.0.1"
        Me.Net1_IpAddr4.Location = New System.Drawing.Point(699, 45)
        Me.Net1_IpAddr4.Name = "Net1_IpAddr4"
        Me.Net1_IpAddr4.Size = New System.Drawing.Size(207, 21)
        Me.Net1_IpAddr4.TabIndex = 52
        Me.Net1_IpAddr4.Visible = False
        '
        'Net1_IpAddr3
        '
        Me.Net1_IpAddr3.Addr1 = CType(192, Long)
        Me.Net1_IpAddr3.Addr2 = CType(168, Long)
        Me.Net1_IpAddr3.Addr3 = CType(0, Long)
        Me.Net1_IpAddr3.Addr4 = CType(1, Long)
        Me.Net1_IpAddr3.BackColor = System.Drawing.SystemColors.Control
        Me.Net1_IpAddr3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Net1_IpAddr3.ForeColor = System.Drawing.Color.Black
        Me.Net1_IpAddr3.IpAddress = "192.168.0.1"
        Me.Net1_IpAddr3.Location = New System.Drawing.Point(103, 43)
        Me.Net1_IpAddr3.Name = "Net1_IpAddr3"
        Me.Net1_IpAddr3.Size = New System.Drawing.Size(151, 21)
        Me.Net1_IpAddr3.TabIndex = 52
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "HBCU个数"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 32.0R
        Me.EditConfig_2.CNumMin = 1.0R
        Me.EditConfig_2.CNumPoint = 0.0R
        Me.EditConfig_2.CNumRightMove = CType(0, Long)
        Me.EditConfig_2.CRange = "(1-32)"
        Me.EditConfig_2.CRangeRightMove = CType(10, Long)
        Me.EditConfig_2.CTrackMax = 32.0R
        Me.EditConfig_2.CTrackMin = 1.0R
        Me.EditConfig_2.CUnit = ""
        Me.EditConfig_2.CValue = CType(13, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(11, 39)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 31
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "数据存储周期"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 600.0R
        Me.EditConfig_3.CNumMin = 2.0R
        Me.EditConfig_3.CNumPoint = 0.0R
        Me.EditConfig_3.CNumRightMove = CType(0, Long)
        Me.EditConfig_3.CRange = "(2-600)s"
        Me.EditConfig_3.CRangeRightMove = CType(10, Long)
        Me.EditConfig_3.CTrackMax = 600.0R
        Me.EditConfig_3.CTrackMin = 2.0R
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = CType(2, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(11, 68)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_3.TabIndex = 30
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "模块地址"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 254.0R
        Me.EditConfig_1.CNumMin = 1.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = CType(0, Long)
        Me.EditConfig_1.CRange = "(1-254)"
        Me.EditConfig_1.CRangeRightMove = CType(10, Long)
        Me.EditConfig_1.CTrackMax = 254.0R
        Me.EditConfig_1.CTrackMin = 1.0R
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CView
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(811, 95)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(645, 29)
        Me.EditConfig_1.TabIndex = 29
        Me.EditConfig_1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox1.Location = New System.Drawing.Point(13, 15)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.Text = "密码设置"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = My.Resources.Resources.闭眼
        Me.PictureBox1.Location = New System.Drawing.Point(293, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button25.ForeColor = System.Drawing.Color.Black
        Me.Button25.Location = New System.Drawing.Point(811, 144)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(65, 27)
        Me.Button25.TabIndex = 23
        Me.Button25.Text = "设置"
        Me.Button25.UseVisualStyleBackColor = True
        Me.Button25.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(335, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "(0-65534)"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(137, 13)
        Me.TextBox1.MaxLength = 5
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1.Size = New System.Drawing.Size(185, 23)
        Me.TextBox1.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Location = New System.Drawing.Point(37, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 569)
        Me.Panel1.TabIndex = 1
        '
        'Frm_Module
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 578)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.EditConfig_1)
        Me.Name = "Frm_Module"
        Me.Text = "Frm_Module"
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
