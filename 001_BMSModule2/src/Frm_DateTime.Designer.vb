<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DateTime
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox4 = New UserControl.MyCombobox_
        Me.ComboBox8 = New UserControl.MyCombobox_
        Me.ComboBox6 = New UserControl.MyCombobox_
        Me.ComboBox7 = New UserControl.MyCombobox_
        Me.ComboBox5 = New UserControl.MyCombobox_
        Me.ComboBox1 = New UserControl.MyCombobox_
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.ComboBox2 = New UserControl.MyCombobox_
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox3 = New UserControl.MyCombobox_
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Button3 = New System.Windows.Forms.Button
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Button6 = New System.Windows.Forms.Button
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Button7 = New System.Windows.Forms.Button
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label101 = New System.Windows.Forms.Label
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Label109 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Groupbox11 = New System.Windows.Forms.GroupBox
        Me.Groupbox12 = New System.Windows.Forms.GroupBox
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TimeSet_Command = New System.Windows.Forms.Button
        Me.LblC_11 = New System.Windows.Forms.Label
        Me.LblC_12 = New System.Windows.Forms.Label
        Me._Frame2_89 = New System.Windows.Forms.GroupBox
        Me.PCTime_Command = New System.Windows.Forms.Button
        Me.Groupbox13 = New System.Windows.Forms.GroupBox
        Me.LblC_13 = New System.Windows.Forms.Label
        Me.LblV_11 = New System.Windows.Forms.Label
        Me.LblC_14 = New System.Windows.Forms.Label
        Me.LblV_12 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupbox11.SuspendLayout()
        Me.Groupbox12.SuspendLayout()
        Me._Frame2_89.SuspendLayout()
        Me.Groupbox13.SuspendLayout()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.Groupbox11)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(670, 861)
        Me.Panel1.TabIndex = 0
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.ComboBox8)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.ComboBox7)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(7, 605)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(651, 246)
        Me.GroupBox2.TabIndex = 167
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "通讯设置"
        'ComboBox4
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox4.Location = New System.Drawing.Point(398, 159)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox4.TabIndex = 1
        'ComboBox8
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.DropDownWidth = 160
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox8.Location = New System.Drawing.Point(398, 216)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox8.TabIndex = 1
        'ComboBox6
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.DropDownWidth = 160
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox6.Location = New System.Drawing.Point(398, 105)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox6.TabIndex = 1
        'ComboBox7
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.DropDownWidth = 100
        Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox7.Location = New System.Drawing.Point(398, 188)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox7.TabIndex = 1
        'ComboBox5
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.DropDownWidth = 100
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox5.Location = New System.Drawing.Point(398, 77)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox5.TabIndex = 1
        'ComboBox1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox1.Location = New System.Drawing.Point(398, 50)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox1.TabIndex = 1
        'Button18
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button18.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button18.Location = New System.Drawing.Point(497, 158)
        Me.Button18.Name = "Button18"
        Me.Button18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button18.Size = New System.Drawing.Size(74, 25)
        Me.Button18.TabIndex = 717
        Me.Button18.Text = "设置"
        Me.Button18.UseVisualStyleBackColor = True
        'Button17
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button17.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button17.Location = New System.Drawing.Point(497, 131)
        Me.Button17.Name = "Button17"
        Me.Button17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button17.Size = New System.Drawing.Size(74, 25)
        Me.Button17.TabIndex = 717
        Me.Button17.Text = "设置"
        Me.Button17.UseVisualStyleBackColor = True
        'Button19
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button19.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button19.Location = New System.Drawing.Point(497, 214)
        Me.Button19.Name = "Button19"
        Me.Button19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button19.Size = New System.Drawing.Size(74, 25)
        Me.Button19.TabIndex = 717
        Me.Button19.Text = "设置"
        Me.Button19.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button11.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button11.Location = New System.Drawing.Point(497, 103)
        Me.Button11.Name = "Button11"
        Me.Button11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button11.Size = New System.Drawing.Size(74, 25)
        Me.Button11.TabIndex = 717
        Me.Button11.Text = "设置"
        Me.Button11.UseVisualStyleBackColor = True
        'Button12
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button12.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button12.Location = New System.Drawing.Point(497, 186)
        Me.Button12.Name = "Button12"
        Me.Button12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button12.Size = New System.Drawing.Size(74, 25)
        Me.Button12.TabIndex = 717
        Me.Button12.Text = "设置"
        Me.Button12.UseVisualStyleBackColor = True
        'Button10
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button10.Location = New System.Drawing.Point(497, 75)
        Me.Button10.Name = "Button10"
        Me.Button10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button10.Size = New System.Drawing.Size(74, 25)
        Me.Button10.TabIndex = 717
        Me.Button10.Text = "设置"
        Me.Button10.UseVisualStyleBackColor = True
        'Button15
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button15.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button15.Location = New System.Drawing.Point(497, 48)
        Me.Button15.Name = "Button15"
        Me.Button15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button15.Size = New System.Drawing.Size(74, 25)
        Me.Button15.TabIndex = 717
        Me.Button15.Text = "设置"
        Me.Button15.UseVisualStyleBackColor = True
        'ComboBox2
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(398, 132)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox2.TabIndex = 8
        'Button16
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button16.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button16.Location = New System.Drawing.Point(497, 21)
        Me.Button16.Name = "Button16"
        Me.Button16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button16.Size = New System.Drawing.Size(74, 25)
        Me.Button16.TabIndex = 717
        Me.Button16.Text = "设置"
        Me.Button16.UseVisualStyleBackColor = True
        'Label26
        Me.Label26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(19, 160)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(184, 20)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "RS485-2停止位"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox3
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(398, 22)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(93, 22)
        Me.ComboBox3.TabIndex = 8
        'Label25
        Me.Label25.BackColor = System.Drawing.Color.Khaki
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(204, 158)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(180, 24)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "---"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label14
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(19, 216)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(184, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "RS485-2 Communication Set"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label10
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(19, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(184, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "RS485-1遥调遥控"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label13
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(19, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(184, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "RS485-2奇偶校验"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label12
        Me.Label12.BackColor = System.Drawing.Color.Khaki
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(204, 214)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 24)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "---"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label8
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(19, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(184, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "RS485-1奇偶校验"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.Khaki
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(204, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 24)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "---"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label11
        Me.Label11.BackColor = System.Drawing.Color.Khaki
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(204, 186)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 24)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "---"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label19
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(19, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 20)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "RS485-1停止位"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label7
        Me.Label7.BackColor = System.Drawing.Color.Khaki
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(204, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 24)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "---"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label23
        Me.Label23.BackColor = System.Drawing.Color.Khaki
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(204, 131)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(180, 24)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "---"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label20
        Me.Label20.BackColor = System.Drawing.Color.Khaki
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(204, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(180, 24)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "---"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label22
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(18, 135)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(185, 20)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "RS485-2波特率"
        'Label21
        Me.Label21.BackColor = System.Drawing.Color.Khaki
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(204, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 24)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "---"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label24
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(18, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(185, 20)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "RS485-1波特率"
        'GroupBox5
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox5.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(7, 191)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(651, 402)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "累计"
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 25)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 30)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(636, 373)
        Me.FlowLayoutPanel1.TabIndex = 162
        'Panel3
        Me.Panel3.Controls.Add(Me.Label87)
        Me.Panel3.Controls.Add(Me.Label88)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.NumericUpDown1)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.NumericUpDown2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(635, 33)
        Me.Panel3.TabIndex = 0
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(3, 9)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(119, 14)
        Me.Label87.TabIndex = 25
        Me.Label87.Text = "上次连续受电时间"
        'Label88
        Me.Label88.BackColor = System.Drawing.Color.Khaki
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(198, 5)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(129, 24)
        Me.Label88.TabIndex = 40
        Me.Label88.Text = "---"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(429, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 14)
        Me.Label2.TabIndex = 719
        Me.Label2.Text = "小时"
        'NumericUpDown1
        Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(468, 5)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown1.TabIndex = 720
        'Button1
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(554, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(74, 25)
        Me.Button1.TabIndex = 717
        Me.Button1.Text = "设置"
        Me.Button1.UseVisualStyleBackColor = True
        'NumericUpDown2
        Me.NumericUpDown2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown2.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown2.TabIndex = 718
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(515, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 14)
        Me.Label1.TabIndex = 721
        Me.Label1.Text = "分钟"
        'Panel2
        Me.Panel2.Controls.Add(Me.Label89)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label90)
        Me.Panel2.Controls.Add(Me.NumericUpDown3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.NumericUpDown4)
        Me.Panel2.Location = New System.Drawing.Point(0, 33)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(635, 33)
        Me.Panel2.TabIndex = 0
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(3, 9)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(105, 14)
        Me.Label89.TabIndex = 25
        Me.Label89.Text = "S1累计供电时间"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(429, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 14)
        Me.Label4.TabIndex = 719
        Me.Label4.Text = "小时"
        'Label90
        Me.Label90.BackColor = System.Drawing.Color.Khaki
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(198, 5)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(129, 24)
        Me.Label90.TabIndex = 40
        Me.Label90.Text = "---"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'NumericUpDown3
        Me.NumericUpDown3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown3.Location = New System.Drawing.Point(468, 5)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown3.TabIndex = 720
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(515, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 14)
        Me.Label3.TabIndex = 721
        Me.Label3.Text = "分钟"
        'Button2
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(554, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(74, 25)
        Me.Button2.TabIndex = 717
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        'NumericUpDown4
        Me.NumericUpDown4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown4.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown4.TabIndex = 718
        'Panel4
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label91)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label92)
        Me.Panel4.Controls.Add(Me.NumericUpDown7)
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Controls.Add(Me.NumericUpDown8)
        Me.Panel4.Location = New System.Drawing.Point(0, 66)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(635, 33)
        Me.Panel4.TabIndex = 0
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(429, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 14)
        Me.Label6.TabIndex = 719
        Me.Label6.Text = "小时"
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(3, 9)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(105, 14)
        Me.Label91.TabIndex = 25
        Me.Label91.Text = "S2累计供电时间"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(515, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 14)
        Me.Label5.TabIndex = 721
        Me.Label5.Text = "分钟"
        'Label92
        Me.Label92.BackColor = System.Drawing.Color.Khaki
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(198, 5)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(129, 24)
        Me.Label92.TabIndex = 40
        Me.Label92.Text = "---"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'NumericUpDown7
        Me.NumericUpDown7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown7.Location = New System.Drawing.Point(468, 5)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown7.TabIndex = 720
        'Button3
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(554, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(74, 25)
        Me.Button3.TabIndex = 717
        Me.Button3.Text = "设置"
        Me.Button3.UseVisualStyleBackColor = True
        'NumericUpDown8
        Me.NumericUpDown8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown8.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown8.TabIndex = 718
        'Panel6
        Me.Panel6.Controls.Add(Me.Label93)
        Me.Panel6.Controls.Add(Me.Label94)
        Me.Panel6.Controls.Add(Me.Button4)
        Me.Panel6.Controls.Add(Me.NumericUpDown9)
        Me.Panel6.Location = New System.Drawing.Point(0, 99)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(635, 33)
        Me.Panel6.TabIndex = 0
        'Label93
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(3, 9)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(140, 14)
        Me.Label93.TabIndex = 25
        Me.Label93.Text = "S1累计有功电能(kWh)"
        'Label94
        Me.Label94.BackColor = System.Drawing.Color.Khaki
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(198, 5)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(129, 24)
        Me.Label94.TabIndex = 40
        Me.Label94.Text = "---"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button4
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(440, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(74, 25)
        Me.Button4.TabIndex = 717
        Me.Button4.Text = "设置"
        Me.Button4.UseVisualStyleBackColor = True
        'NumericUpDown9
        Me.NumericUpDown9.DecimalPlaces = 1
        Me.NumericUpDown9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown9.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown9.TabIndex = 718
        'Panel7
        Me.Panel7.Controls.Add(Me.Label95)
        Me.Panel7.Controls.Add(Me.Label96)
        Me.Panel7.Controls.Add(Me.Button5)
        Me.Panel7.Controls.Add(Me.NumericUpDown10)
        Me.Panel7.Location = New System.Drawing.Point(0, 132)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(635, 33)
        Me.Panel7.TabIndex = 0
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(3, 9)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(140, 14)
        Me.Label95.TabIndex = 25
        Me.Label95.Text = "S2累计有功电能(kWh)"
        'Label96
        Me.Label96.BackColor = System.Drawing.Color.Khaki
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(198, 5)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(129, 24)
        Me.Label96.TabIndex = 40
        Me.Label96.Text = "---"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button5
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(440, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(74, 25)
        Me.Button5.TabIndex = 717
        Me.Button5.Text = "设置"
        Me.Button5.UseVisualStyleBackColor = True
        'NumericUpDown10
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown10.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown10.TabIndex = 718
        'Panel9
        Me.Panel9.Controls.Add(Me.Label97)
        Me.Panel9.Controls.Add(Me.Label98)
        Me.Panel9.Controls.Add(Me.NumericUpDown11)
        Me.Panel9.Controls.Add(Me.Button6)
        Me.Panel9.Location = New System.Drawing.Point(0, 165)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(635, 33)
        Me.Panel9.TabIndex = 0
        'Label97
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(3, 9)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(154, 14)
        Me.Label97.TabIndex = 25
        Me.Label97.Text = "S1累计无功电能(kvarh)"
        'Label98
        Me.Label98.BackColor = System.Drawing.Color.Khaki
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(198, 5)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(129, 24)
        Me.Label98.TabIndex = 40
        Me.Label98.Text = "---"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'NumericUpDown11
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown11.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown11.TabIndex = 718
        'Button6
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(440, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button6.Size = New System.Drawing.Size(74, 25)
        Me.Button6.TabIndex = 717
        Me.Button6.Text = "设置"
        Me.Button6.UseVisualStyleBackColor = True
        'Panel10
        Me.Panel10.Controls.Add(Me.Label99)
        Me.Panel10.Controls.Add(Me.Label100)
        Me.Panel10.Controls.Add(Me.NumericUpDown12)
        Me.Panel10.Controls.Add(Me.Button7)
        Me.Panel10.Location = New System.Drawing.Point(0, 198)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(635, 33)
        Me.Panel10.TabIndex = 0
        'Label99
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(3, 9)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(154, 14)
        Me.Label99.TabIndex = 25
        Me.Label99.Text = "S2累计无功电能(kvarh)"
        'Label100
        Me.Label100.BackColor = System.Drawing.Color.Khaki
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(198, 5)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(129, 24)
        Me.Label100.TabIndex = 40
        Me.Label100.Text = "---"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'NumericUpDown12
        Me.NumericUpDown12.DecimalPlaces = 1
        Me.NumericUpDown12.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown12.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown12.TabIndex = 718
        'Button7
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(440, 5)
        Me.Button7.Name = "Button7"
        Me.Button7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button7.Size = New System.Drawing.Size(74, 25)
        Me.Button7.TabIndex = 717
        Me.Button7.Text = "设置"
        Me.Button7.UseVisualStyleBackColor = True
        'Panel12
        Me.Panel12.Controls.Add(Me.Label101)
        Me.Panel12.Controls.Add(Me.NumericUpDown13)
        Me.Panel12.Controls.Add(Me.Label109)
        Me.Panel12.Controls.Add(Me.Button8)
        Me.Panel12.Location = New System.Drawing.Point(0, 231)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(635, 33)
        Me.Panel12.TabIndex = 0
        'Label101
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(3, 9)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(105, 14)
        Me.Label101.TabIndex = 25
        Me.Label101.Text = "S1累计合闸次数"
        'NumericUpDown13
        Me.NumericUpDown13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown13.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown13.TabIndex = 718
        'Label109
        Me.Label109.BackColor = System.Drawing.Color.Khaki
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(198, 5)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(129, 24)
        Me.Label109.TabIndex = 40
        Me.Label109.Text = "---"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button8
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button8.Location = New System.Drawing.Point(440, 5)
        Me.Button8.Name = "Button8"
        Me.Button8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button8.Size = New System.Drawing.Size(74, 25)
        Me.Button8.TabIndex = 717
        Me.Button8.Text = "设置"
        Me.Button8.UseVisualStyleBackColor = True
        'Panel13
        Me.Panel13.Controls.Add(Me.NumericUpDown14)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Controls.Add(Me.Button9)
        Me.Panel13.Controls.Add(Me.Label107)
        Me.Panel13.Controls.Add(Me.Label110)
        Me.Panel13.Location = New System.Drawing.Point(0, 264)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(635, 33)
        Me.Panel13.TabIndex = 0
        'NumericUpDown14
        Me.NumericUpDown14.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown14.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown14.TabIndex = 718
        'Panel14
        Me.Panel14.Location = New System.Drawing.Point(6, 33)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(616, 33)
        Me.Panel14.TabIndex = 0
        'Button9
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button9.Location = New System.Drawing.Point(440, 5)
        Me.Button9.Name = "Button9"
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button9.Size = New System.Drawing.Size(74, 25)
        Me.Button9.TabIndex = 717
        Me.Button9.Text = "设置"
        Me.Button9.UseVisualStyleBackColor = True
        'Label107
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(3, 9)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(105, 14)
        Me.Label107.TabIndex = 25
        Me.Label107.Text = "S2累计合闸次数"
        'Label110
        Me.Label110.BackColor = System.Drawing.Color.Khaki
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(198, 5)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(129, 24)
        Me.Label110.TabIndex = 40
        Me.Label110.Text = "---"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel17
        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Controls.Add(Me.NumericUpDown18)
        Me.Panel17.Controls.Add(Me.Label18)
        Me.Panel17.Controls.Add(Me.Button14)
        Me.Panel17.Location = New System.Drawing.Point(0, 297)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(635, 33)
        Me.Panel17.TabIndex = 0
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(3, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(133, 14)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "S1旁路累计合闸次数"
        'NumericUpDown18
        Me.NumericUpDown18.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown18.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown18.TabIndex = 718
        'Label18
        Me.Label18.BackColor = System.Drawing.Color.Khaki
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(198, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(129, 24)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "---"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button14
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button14.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button14.Location = New System.Drawing.Point(440, 5)
        Me.Button14.Name = "Button14"
        Me.Button14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button14.Size = New System.Drawing.Size(74, 25)
        Me.Button14.TabIndex = 717
        Me.Button14.Text = "设置"
        Me.Button14.UseVisualStyleBackColor = True
        'Panel15
        Me.Panel15.Controls.Add(Me.NumericUpDown17)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Controls.Add(Me.Button13)
        Me.Panel15.Controls.Add(Me.Label15)
        Me.Panel15.Controls.Add(Me.Label16)
        Me.Panel15.Location = New System.Drawing.Point(0, 330)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(636, 33)
        Me.Panel15.TabIndex = 0
        'NumericUpDown17
        Me.NumericUpDown17.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown17.Location = New System.Drawing.Point(332, 5)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(92, 24)
        Me.NumericUpDown17.TabIndex = 718
        'Panel16
        Me.Panel16.Location = New System.Drawing.Point(6, 33)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(616, 33)
        Me.Panel16.TabIndex = 0
        'Button13
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button13.Location = New System.Drawing.Point(440, 5)
        Me.Button13.Name = "Button13"
        Me.Button13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button13.Size = New System.Drawing.Size(74, 25)
        Me.Button13.TabIndex = 717
        Me.Button13.Text = "设置"
        Me.Button13.UseVisualStyleBackColor = True
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(3, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(133, 14)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "S2旁路累计合闸次数"
        'Label16
        Me.Label16.BackColor = System.Drawing.Color.Khaki
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(198, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(129, 24)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "---"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Groupbox11
        Me.Groupbox11.Controls.Add(Me.Groupbox12)
        Me.Groupbox11.Controls.Add(Me._Frame2_89)
        Me.Groupbox11.Controls.Add(Me.Groupbox13)
        Me.Groupbox11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox11.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox11.Location = New System.Drawing.Point(7, 9)
        Me.Groupbox11.Name = "Groupbox11"
        Me.Groupbox11.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox11.Size = New System.Drawing.Size(651, 176)
        Me.Groupbox11.TabIndex = 160
        Me.Groupbox11.TabStop = False
        Me.Groupbox11.Text = "日期/时间"
        'Groupbox12
        Me.Groupbox12.Controls.Add(Me.DateTimePicker2)
        Me.Groupbox12.Controls.Add(Me.DateTimePicker1)
        Me.Groupbox12.Controls.Add(Me.TimeSet_Command)
        Me.Groupbox12.Controls.Add(Me.LblC_11)
        Me.Groupbox12.Controls.Add(Me.LblC_12)
        Me.Groupbox12.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Groupbox12.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox12.Location = New System.Drawing.Point(12, 24)
        Me.Groupbox12.Name = "Groupbox12"
        Me.Groupbox12.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox12.Size = New System.Drawing.Size(369, 87)
        Me.Groupbox12.TabIndex = 165
        Me.Groupbox12.TabStop = False
        Me.Groupbox12.Text = "设置模块日期/时间"
        'DateTimePicker2
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(65, 57)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker2.TabIndex = 170
        'DateTimePicker1
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(65, 22)
        Me.DateTimePicker1.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker1.TabIndex = 169
        Me.DateTimePicker1.Value = New Date(2010, 7, 12, 0, 0, 0, 0)
        'TimeSet_Command
        Me.TimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.TimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeSet_Command.Location = New System.Drawing.Point(241, 37)
        Me.TimeSet_Command.Name = "TimeSet_Command"
        Me.TimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeSet_Command.Size = New System.Drawing.Size(107, 27)
        Me.TimeSet_Command.TabIndex = 166
        Me.TimeSet_Command.Text = "设置"
        Me.TimeSet_Command.UseVisualStyleBackColor = True
        'LblC_11
        Me.LblC_11.AutoSize = True
        Me.LblC_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_11.Location = New System.Drawing.Point(8, 27)
        Me.LblC_11.Name = "LblC_11"
        Me.LblC_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_11.Size = New System.Drawing.Size(35, 14)
        Me.LblC_11.TabIndex = 168
        Me.LblC_11.Text = "日期"
        'LblC_12
        Me.LblC_12.AutoSize = True
        Me.LblC_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_12.Location = New System.Drawing.Point(8, 62)
        Me.LblC_12.Name = "LblC_12"
        Me.LblC_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_12.Size = New System.Drawing.Size(35, 14)
        Me.LblC_12.TabIndex = 167
        Me.LblC_12.Text = "时间"
        '_Frame2_89
        Me._Frame2_89.Controls.Add(Me.PCTime_Command)
        Me._Frame2_89.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._Frame2_89.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_89.Location = New System.Drawing.Point(201, 119)
        Me._Frame2_89.Name = "_Frame2_89"
        Me._Frame2_89.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_89.Size = New System.Drawing.Size(180, 46)
        Me._Frame2_89.TabIndex = 164
        Me._Frame2_89.TabStop = False
        'PCTime_Command
        Me.PCTime_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.PCTime_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.PCTime_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PCTime_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PCTime_Command.Location = New System.Drawing.Point(9, 14)
        Me.PCTime_Command.Name = "PCTime_Command"
        Me.PCTime_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PCTime_Command.Size = New System.Drawing.Size(151, 27)
        Me.PCTime_Command.TabIndex = 169
        Me.PCTime_Command.Text = "与电脑时间同步"
        Me.PCTime_Command.UseVisualStyleBackColor = True
        'Groupbox13
        Me.Groupbox13.Controls.Add(Me.LblC_13)
        Me.Groupbox13.Controls.Add(Me.LblV_11)
        Me.Groupbox13.Controls.Add(Me.LblC_14)
        Me.Groupbox13.Controls.Add(Me.LblV_12)
        Me.Groupbox13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Groupbox13.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox13.Location = New System.Drawing.Point(423, 20)
        Me.Groupbox13.Name = "Groupbox13"
        Me.Groupbox13.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox13.Size = New System.Drawing.Size(196, 147)
        Me.Groupbox13.TabIndex = 159
        Me.Groupbox13.TabStop = False
        Me.Groupbox13.Text = "当前模块"
        'LblC_13
        Me.LblC_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_13.Location = New System.Drawing.Point(10, 24)
        Me.LblC_13.Name = "LblC_13"
        Me.LblC_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_13.Size = New System.Drawing.Size(183, 17)
        Me.LblC_13.TabIndex = 163
        Me.LblC_13.Text = "模块日期(yyyy-mm-dd)"
        Me.LblC_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblV_11
        Me.LblV_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_11.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_11.Location = New System.Drawing.Point(6, 52)
        Me.LblV_11.Name = "LblV_11"
        Me.LblV_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_11.Size = New System.Drawing.Size(187, 28)
        Me.LblV_11.TabIndex = 162
        Me.LblV_11.Text = "XXXX-XX-XX"
        Me.LblV_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblC_14
        Me.LblC_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_14.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_14.Location = New System.Drawing.Point(6, 89)
        Me.LblC_14.Name = "LblC_14"
        Me.LblC_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_14.Size = New System.Drawing.Size(187, 17)
        Me.LblC_14.TabIndex = 161
        Me.LblC_14.Text = "模块时间(hh:mm:ss)"
        Me.LblC_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LblV_12
        Me.LblV_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_12.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_12.Location = New System.Drawing.Point(6, 112)
        Me.LblV_12.Name = "LblV_12"
        Me.LblV_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_12.Size = New System.Drawing.Size(187, 30)
        Me.LblV_12.TabIndex = 160
        Me.LblV_12.Text = "XX:XX:XX"
        Me.LblV_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Timer1
        Me.Timer1.Interval = 500
        'Frm_DateTime
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 878)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_DateTime"
        Me.Text = "Frm_DateTime"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupbox11.ResumeLayout(False)
        Me.Groupbox12.ResumeLayout(False)
        Me.Groupbox12.PerformLayout()
        Me._Frame2_89.ResumeLayout(False)
        Me.Groupbox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Groupbox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Groupbox12 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents LblC_11 As System.Windows.Forms.Label
    Friend WithEvents LblC_12 As System.Windows.Forms.Label
    Friend WithEvents _Frame2_89 As System.Windows.Forms.GroupBox
    Friend WithEvents PCTime_Command As System.Windows.Forms.Button
    Friend WithEvents Groupbox13 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_13 As System.Windows.Forms.Label
    Friend WithEvents LblV_11 As System.Windows.Forms.Label
    Friend WithEvents LblC_14 As System.Windows.Forms.Label
    Friend WithEvents LblV_12 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
