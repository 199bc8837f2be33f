Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lb16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn16 = New System.Windows.Forms.Button
        Me.numUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.lb15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn15 = New System.Windows.Forms.Button
        Me.numUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.lb14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btn14 = New System.Windows.Forms.Button
        Me.numUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.lb13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.btn13 = New System.Windows.Forms.Button
        Me.numUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.lb12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.btn12 = New System.Windows.Forms.Button
        Me.numUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.lb11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.btn11 = New System.Windows.Forms.Button
        Me.numUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.lb10 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.btn10 = New System.Windows.Forms.Button
        Me.numUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.lb9 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.btn9 = New System.Windows.Forms.Button
        Me.numUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.lb8 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.btn8 = New System.Windows.Forms.Button
        Me.numUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.lb7 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.btn7 = New System.Windows.Forms.Button
        Me.numUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.lb6 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.btn6 = New System.Windows.Forms.Button
        Me.numUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.lb5 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.btn5 = New System.Windows.Forms.Button
        Me.numUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label37 = New System.Windows.Forms.Label
        Me.lb4 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.btn4 = New System.Windows.Forms.Button
        Me.numUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.lb3 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.btn3 = New System.Windows.Forms.Button
        Me.numUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.btn2 = New System.Windows.Forms.Button
        Me.numUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label46 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.btn1 = New System.Windows.Forms.Button
        Me.numUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button74 = New System.Windows.Forms.Button
        Me.Button73 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.lb32 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.btn32 = New System.Windows.Forms.Button
        Me.numUpDown32 = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.lb31 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.btn31 = New System.Windows.Forms.Button
        Me.numUpDown31 = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.lb30 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.btn30 = New System.Windows.Forms.Button
        Me.numUpDown30 = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.lb29 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.btn29 = New System.Windows.Forms.Button
        Me.numUpDown29 = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.lb28 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.btn28 = New System.Windows.Forms.Button
        Me.numUpDown28 = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.lb27 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.btn27 = New System.Windows.Forms.Button
        Me.numUpDown27 = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.lb26 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.btn26 = New System.Windows.Forms.Button
        Me.numUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.lb25 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.btn25 = New System.Windows.Forms.Button
        Me.numUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.Label73 = New System.Windows.Forms.Label
        Me.lb24 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.btn24 = New System.Windows.Forms.Button
        Me.numUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.Label76 = New System.Windows.Forms.Label
        Me.lb23 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.btn23 = New System.Windows.Forms.Button
        Me.numUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Label79 = New System.Windows.Forms.Label
        Me.lb22 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.btn22 = New System.Windows.Forms.Button
        Me.numUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.Label82 = New System.Windows.Forms.Label
        Me.lb21 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.btn21 = New System.Windows.Forms.Button
        Me.numUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Label85 = New System.Windows.Forms.Label
        Me.lb20 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.btn20 = New System.Windows.Forms.Button
        Me.numUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Label88 = New System.Windows.Forms.Label
        Me.lb19 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.btn19 = New System.Windows.Forms.Button
        Me.numUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Label91 = New System.Windows.Forms.Label
        Me.lb18 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.btn18 = New System.Windows.Forms.Button
        Me.numUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Label94 = New System.Windows.Forms.Label
        Me.lb17 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.btn17 = New System.Windows.Forms.Button
        Me.numUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Button72 = New System.Windows.Forms.Button
        Me.Button71 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.lb67 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.btn67 = New System.Windows.Forms.Button
        Me.numUpDown67 = New System.Windows.Forms.NumericUpDown
        Me.Label220 = New System.Windows.Forms.Label
        Me.lb65 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.btn65 = New System.Windows.Forms.Button
        Me.numUpDown65 = New System.Windows.Forms.NumericUpDown
        Me.Button80 = New System.Windows.Forms.Button
        Me.Button79 = New System.Windows.Forms.Button
        Me.Button88 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numUpDown67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'GroupBox1
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(31, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(795, 732)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据校准"
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox6)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(41, 22)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(712, 710)
        Me.FlowLayoutPanel1.TabIndex = 1
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lb16)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.btn16)
        Me.GroupBox2.Controls.Add(Me.numUpDown16)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lb15)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.btn15)
        Me.GroupBox2.Controls.Add(Me.numUpDown15)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lb14)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.btn14)
        Me.GroupBox2.Controls.Add(Me.numUpDown14)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lb13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.btn13)
        Me.GroupBox2.Controls.Add(Me.numUpDown13)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lb12)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.btn12)
        Me.GroupBox2.Controls.Add(Me.numUpDown12)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.lb11)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.btn11)
        Me.GroupBox2.Controls.Add(Me.numUpDown11)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lb10)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.btn10)
        Me.GroupBox2.Controls.Add(Me.numUpDown10)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.lb9)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.btn9)
        Me.GroupBox2.Controls.Add(Me.numUpDown9)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.lb8)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.btn8)
        Me.GroupBox2.Controls.Add(Me.numUpDown8)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.lb7)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.btn7)
        Me.GroupBox2.Controls.Add(Me.numUpDown7)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.lb6)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.btn6)
        Me.GroupBox2.Controls.Add(Me.numUpDown6)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.lb5)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.btn5)
        Me.GroupBox2.Controls.Add(Me.numUpDown5)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.lb4)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.btn4)
        Me.GroupBox2.Controls.Add(Me.numUpDown4)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.lb3)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.btn3)
        Me.GroupBox2.Controls.Add(Me.numUpDown3)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.lb2)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.btn2)
        Me.GroupBox2.Controls.Add(Me.numUpDown2)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.lb1)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.btn1)
        Me.GroupBox2.Controls.Add(Me.numUpDown1)
        Me.GroupBox2.Controls.Add(Me.Button74)
        Me.GroupBox2.Controls.Add(Me.Button73)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(643, 286)
        Me.GroupBox2.TabIndex = 96
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "温度传感器1-16"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(338, 223)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 14)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "NTC-16"
        'lb16
        Me.lb16.AutoSize = True
        Me.lb16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb16.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb16.Location = New System.Drawing.Point(504, 223)
        Me.lb16.Name = "lb16"
        Me.lb16.Size = New System.Drawing.Size(31, 14)
        Me.lb16.TabIndex = 90
        Me.lb16.Text = "---"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(472, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 15)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Ω"
        'btn16
        Me.btn16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn16.ForeColor = System.Drawing.Color.Black
        Me.btn16.Location = New System.Drawing.Point(564, 217)
        Me.btn16.Name = "btn16"
        Me.btn16.Size = New System.Drawing.Size(69, 27)
        Me.btn16.TabIndex = 93
        Me.btn16.Text = "设置"
        Me.btn16.UseVisualStyleBackColor = True
        'numUpDown16
        Me.numUpDown16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown16.Location = New System.Drawing.Point(392, 219)
        Me.numUpDown16.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown16.Name = "numUpDown16"
        Me.numUpDown16.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown16.TabIndex = 92
        Me.numUpDown16.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(338, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "NTC-15"
        'lb15
        Me.lb15.AutoSize = True
        Me.lb15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb15.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb15.Location = New System.Drawing.Point(504, 195)
        Me.lb15.Name = "lb15"
        Me.lb15.Size = New System.Drawing.Size(31, 14)
        Me.lb15.TabIndex = 85
        Me.lb15.Text = "---"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(472, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 15)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Ω"
        'btn15
        Me.btn15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn15.ForeColor = System.Drawing.Color.Black
        Me.btn15.Location = New System.Drawing.Point(564, 189)
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(69, 27)
        Me.btn15.TabIndex = 88
        Me.btn15.Text = "设置"
        Me.btn15.UseVisualStyleBackColor = True
        'numUpDown15
        Me.numUpDown15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown15.Location = New System.Drawing.Point(392, 191)
        Me.numUpDown15.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown15.Name = "numUpDown15"
        Me.numUpDown15.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown15.TabIndex = 87
        Me.numUpDown15.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(338, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 14)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "NTC-14"
        'lb14
        Me.lb14.AutoSize = True
        Me.lb14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb14.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb14.Location = New System.Drawing.Point(504, 167)
        Me.lb14.Name = "lb14"
        Me.lb14.Size = New System.Drawing.Size(31, 14)
        Me.lb14.TabIndex = 80
        Me.lb14.Text = "---"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(472, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 15)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "Ω"
        'btn14
        Me.btn14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn14.ForeColor = System.Drawing.Color.Black
        Me.btn14.Location = New System.Drawing.Point(564, 161)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(69, 27)
        Me.btn14.TabIndex = 83
        Me.btn14.Text = "设置"
        Me.btn14.UseVisualStyleBackColor = True
        'numUpDown14
        Me.numUpDown14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown14.Location = New System.Drawing.Point(392, 163)
        Me.numUpDown14.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown14.Name = "numUpDown14"
        Me.numUpDown14.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown14.TabIndex = 82
        Me.numUpDown14.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(338, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 14)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "NTC-13"
        'lb13
        Me.lb13.AutoSize = True
        Me.lb13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb13.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb13.Location = New System.Drawing.Point(504, 139)
        Me.lb13.Name = "lb13"
        Me.lb13.Size = New System.Drawing.Size(31, 14)
        Me.lb13.TabIndex = 75
        Me.lb13.Text = "---"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(472, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 15)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Ω"
        'btn13
        Me.btn13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn13.ForeColor = System.Drawing.Color.Black
        Me.btn13.Location = New System.Drawing.Point(564, 133)
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(69, 27)
        Me.btn13.TabIndex = 78
        Me.btn13.Text = "设置"
        Me.btn13.UseVisualStyleBackColor = True
        'numUpDown13
        Me.numUpDown13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown13.Location = New System.Drawing.Point(392, 135)
        Me.numUpDown13.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown13.Name = "numUpDown13"
        Me.numUpDown13.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown13.TabIndex = 77
        Me.numUpDown13.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(338, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 14)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "NTC-12"
        'lb12
        Me.lb12.AutoSize = True
        Me.lb12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb12.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb12.Location = New System.Drawing.Point(504, 111)
        Me.lb12.Name = "lb12"
        Me.lb12.Size = New System.Drawing.Size(31, 14)
        Me.lb12.TabIndex = 70
        Me.lb12.Text = "---"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(472, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 15)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "Ω"
        'btn12
        Me.btn12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn12.ForeColor = System.Drawing.Color.Black
        Me.btn12.Location = New System.Drawing.Point(564, 105)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(69, 27)
        Me.btn12.TabIndex = 73
        Me.btn12.Text = "设置"
        Me.btn12.UseVisualStyleBackColor = True
        'numUpDown12
        Me.numUpDown12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown12.Location = New System.Drawing.Point(392, 107)
        Me.numUpDown12.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown12.Name = "numUpDown12"
        Me.numUpDown12.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown12.TabIndex = 72
        Me.numUpDown12.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(338, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "NTC-11"
        'lb11
        Me.lb11.AutoSize = True
        Me.lb11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb11.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb11.Location = New System.Drawing.Point(504, 83)
        Me.lb11.Name = "lb11"
        Me.lb11.Size = New System.Drawing.Size(31, 14)
        Me.lb11.TabIndex = 65
        Me.lb11.Text = "---"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(472, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 15)
        Me.Label18.TabIndex = 69
        Me.Label18.Text = "Ω"
        'btn11
        Me.btn11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn11.ForeColor = System.Drawing.Color.Black
        Me.btn11.Location = New System.Drawing.Point(564, 77)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(69, 27)
        Me.btn11.TabIndex = 68
        Me.btn11.Text = "设置"
        Me.btn11.UseVisualStyleBackColor = True
        'numUpDown11
        Me.numUpDown11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown11.Location = New System.Drawing.Point(392, 79)
        Me.numUpDown11.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown11.Name = "numUpDown11"
        Me.numUpDown11.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown11.TabIndex = 67
        Me.numUpDown11.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(338, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 14)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "NTC-10"
        'lb10
        Me.lb10.AutoSize = True
        Me.lb10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb10.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb10.Location = New System.Drawing.Point(504, 55)
        Me.lb10.Name = "lb10"
        Me.lb10.Size = New System.Drawing.Size(31, 14)
        Me.lb10.TabIndex = 60
        Me.lb10.Text = "---"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(472, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 15)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "Ω"
        'btn10
        Me.btn10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn10.ForeColor = System.Drawing.Color.Black
        Me.btn10.Location = New System.Drawing.Point(564, 49)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(69, 27)
        Me.btn10.TabIndex = 63
        Me.btn10.Text = "设置"
        Me.btn10.UseVisualStyleBackColor = True
        'numUpDown10
        Me.numUpDown10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown10.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown10.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown10.Name = "numUpDown10"
        Me.numUpDown10.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown10.TabIndex = 62
        Me.numUpDown10.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(338, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 14)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "NTC-9"
        'lb9
        Me.lb9.AutoSize = True
        Me.lb9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb9.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb9.Location = New System.Drawing.Point(504, 27)
        Me.lb9.Name = "lb9"
        Me.lb9.Size = New System.Drawing.Size(31, 14)
        Me.lb9.TabIndex = 55
        Me.lb9.Text = "---"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(472, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 15)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Ω"
        'btn9
        Me.btn9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.Black
        Me.btn9.Location = New System.Drawing.Point(564, 21)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(69, 27)
        Me.btn9.TabIndex = 58
        Me.btn9.Text = "设置"
        Me.btn9.UseVisualStyleBackColor = True
        'numUpDown9
        Me.numUpDown9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown9.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown9.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown9.Name = "numUpDown9"
        Me.numUpDown9.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown9.TabIndex = 57
        Me.numUpDown9.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(10, 224)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 14)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "NTC-8"
        'lb8
        Me.lb8.AutoSize = True
        Me.lb8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb8.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb8.Location = New System.Drawing.Point(176, 224)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(31, 14)
        Me.lb8.TabIndex = 50
        Me.lb8.Text = "---"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(144, 223)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 15)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Ω"
        'btn8
        Me.btn8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.Black
        Me.btn8.Location = New System.Drawing.Point(236, 218)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(69, 27)
        Me.btn8.TabIndex = 53
        Me.btn8.Text = "设置"
        Me.btn8.UseVisualStyleBackColor = True
        'numUpDown8
        Me.numUpDown8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown8.Location = New System.Drawing.Point(64, 220)
        Me.numUpDown8.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown8.Name = "numUpDown8"
        Me.numUpDown8.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown8.TabIndex = 52
        Me.numUpDown8.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(10, 196)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 14)
        Me.Label28.TabIndex = 46
        Me.Label28.Text = "NTC-7"
        'lb7
        Me.lb7.AutoSize = True
        Me.lb7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb7.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb7.Location = New System.Drawing.Point(176, 196)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(31, 14)
        Me.lb7.TabIndex = 45
        Me.lb7.Text = "---"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(144, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 15)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "Ω"
        'btn7
        Me.btn7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.Black
        Me.btn7.Location = New System.Drawing.Point(236, 190)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(69, 27)
        Me.btn7.TabIndex = 48
        Me.btn7.Text = "设置"
        Me.btn7.UseVisualStyleBackColor = True
        'numUpDown7
        Me.numUpDown7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown7.Location = New System.Drawing.Point(64, 192)
        Me.numUpDown7.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown7.Name = "numUpDown7"
        Me.numUpDown7.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown7.TabIndex = 47
        Me.numUpDown7.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(10, 168)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 14)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "NTC-6"
        'lb6
        Me.lb6.AutoSize = True
        Me.lb6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb6.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb6.Location = New System.Drawing.Point(176, 168)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(31, 14)
        Me.lb6.TabIndex = 40
        Me.lb6.Text = "---"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(144, 167)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 15)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "Ω"
        'btn6
        Me.btn6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.Black
        Me.btn6.Location = New System.Drawing.Point(236, 162)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(69, 27)
        Me.btn6.TabIndex = 43
        Me.btn6.Text = "设置"
        Me.btn6.UseVisualStyleBackColor = True
        'numUpDown6
        Me.numUpDown6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown6.Location = New System.Drawing.Point(64, 164)
        Me.numUpDown6.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown6.Name = "numUpDown6"
        Me.numUpDown6.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown6.TabIndex = 42
        Me.numUpDown6.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(10, 140)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 14)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "NTC-5"
        'lb5
        Me.lb5.AutoSize = True
        Me.lb5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb5.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb5.Location = New System.Drawing.Point(176, 140)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(31, 14)
        Me.lb5.TabIndex = 35
        Me.lb5.Text = "---"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(144, 139)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 15)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "Ω"
        'btn5
        Me.btn5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.Black
        Me.btn5.Location = New System.Drawing.Point(236, 134)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(69, 27)
        Me.btn5.TabIndex = 38
        Me.btn5.Text = "设置"
        Me.btn5.UseVisualStyleBackColor = True
        'numUpDown5
        Me.numUpDown5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown5.Location = New System.Drawing.Point(64, 136)
        Me.numUpDown5.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown5.Name = "numUpDown5"
        Me.numUpDown5.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown5.TabIndex = 37
        Me.numUpDown5.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(10, 112)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 14)
        Me.Label37.TabIndex = 31
        Me.Label37.Text = "NTC-4"
        'lb4
        Me.lb4.AutoSize = True
        Me.lb4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb4.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb4.Location = New System.Drawing.Point(176, 112)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(31, 14)
        Me.lb4.TabIndex = 30
        Me.lb4.Text = "---"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(144, 111)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 15)
        Me.Label39.TabIndex = 34
        Me.Label39.Text = "Ω"
        'btn4
        Me.btn4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.Black
        Me.btn4.Location = New System.Drawing.Point(236, 106)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(69, 27)
        Me.btn4.TabIndex = 33
        Me.btn4.Text = "设置"
        Me.btn4.UseVisualStyleBackColor = True
        'numUpDown4
        Me.numUpDown4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown4.Location = New System.Drawing.Point(64, 108)
        Me.numUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown4.Name = "numUpDown4"
        Me.numUpDown4.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown4.TabIndex = 32
        Me.numUpDown4.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(10, 84)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 14)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "NTC-3"
        'lb3
        Me.lb3.AutoSize = True
        Me.lb3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb3.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb3.Location = New System.Drawing.Point(176, 84)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(31, 14)
        Me.lb3.TabIndex = 25
        Me.lb3.Text = "---"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(144, 83)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 15)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "Ω"
        'btn3
        Me.btn3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.Black
        Me.btn3.Location = New System.Drawing.Point(236, 78)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(69, 27)
        Me.btn3.TabIndex = 28
        Me.btn3.Text = "设置"
        Me.btn3.UseVisualStyleBackColor = True
        'numUpDown3
        Me.numUpDown3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown3.Location = New System.Drawing.Point(64, 80)
        Me.numUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown3.Name = "numUpDown3"
        Me.numUpDown3.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown3.TabIndex = 27
        Me.numUpDown3.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(10, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(42, 14)
        Me.Label43.TabIndex = 21
        Me.Label43.Text = "NTC-2"
        'lb2
        Me.lb2.AutoSize = True
        Me.lb2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb2.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb2.Location = New System.Drawing.Point(176, 56)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(31, 14)
        Me.lb2.TabIndex = 20
        Me.lb2.Text = "---"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(144, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 15)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "Ω"
        'btn2
        Me.btn2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.Black
        Me.btn2.Location = New System.Drawing.Point(236, 50)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(69, 27)
        Me.btn2.TabIndex = 23
        Me.btn2.Text = "设置"
        Me.btn2.UseVisualStyleBackColor = True
        'numUpDown2
        Me.numUpDown2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown2.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown2.Name = "numUpDown2"
        Me.numUpDown2.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown2.TabIndex = 22
        Me.numUpDown2.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(10, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(42, 14)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "NTC-1"
        'lb1
        Me.lb1.AutoSize = True
        Me.lb1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb1.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb1.Location = New System.Drawing.Point(176, 28)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(31, 14)
        Me.lb1.TabIndex = 15
        Me.lb1.Text = "---"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(144, 27)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 15)
        Me.Label48.TabIndex = 19
        Me.Label48.Text = "Ω"
        'btn1
        Me.btn1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.Black
        Me.btn1.Location = New System.Drawing.Point(236, 22)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(69, 27)
        Me.btn1.TabIndex = 18
        Me.btn1.Text = "设置"
        Me.btn1.UseVisualStyleBackColor = True
        'numUpDown1
        Me.numUpDown1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown1.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown1.Name = "numUpDown1"
        Me.numUpDown1.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown1.TabIndex = 17
        Me.numUpDown1.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Button74
        Me.Button74.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button74.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button74.Location = New System.Drawing.Point(516, 248)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(92, 28)
        Me.Button74.TabIndex = 4
        Me.Button74.Text = "一键设置"
        Me.Button74.UseVisualStyleBackColor = False
        'Button73
        Me.Button73.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button73.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button73.Location = New System.Drawing.Point(405, 248)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(92, 28)
        Me.Button73.TabIndex = 3
        Me.Button73.Text = "恢复默认"
        Me.Button73.UseVisualStyleBackColor = False
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.lb32)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.btn32)
        Me.GroupBox3.Controls.Add(Me.numUpDown32)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.lb31)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.btn31)
        Me.GroupBox3.Controls.Add(Me.numUpDown31)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.lb30)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.btn30)
        Me.GroupBox3.Controls.Add(Me.numUpDown30)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.lb29)
        Me.GroupBox3.Controls.Add(Me.Label60)
        Me.GroupBox3.Controls.Add(Me.btn29)
        Me.GroupBox3.Controls.Add(Me.numUpDown29)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.lb28)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.btn28)
        Me.GroupBox3.Controls.Add(Me.numUpDown28)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.lb27)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.btn27)
        Me.GroupBox3.Controls.Add(Me.numUpDown27)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.lb26)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.btn26)
        Me.GroupBox3.Controls.Add(Me.numUpDown26)
        Me.GroupBox3.Controls.Add(Me.Label70)
        Me.GroupBox3.Controls.Add(Me.lb25)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.btn25)
        Me.GroupBox3.Controls.Add(Me.numUpDown25)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.lb24)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.btn24)
        Me.GroupBox3.Controls.Add(Me.numUpDown24)
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.GroupBox3.Controls.Add(Me.lb23)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.btn23)
        Me.GroupBox3.Controls.Add(Me.numUpDown23)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.lb22)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.btn22)
        Me.GroupBox3.Controls.Add(Me.numUpDown22)
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.lb21)
        Me.GroupBox3.Controls.Add(Me.Label84)
        Me.GroupBox3.Controls.Add(Me.btn21)
        Me.GroupBox3.Controls.Add(Me.numUpDown21)
        Me.GroupBox3.Controls.Add(Me.Label85)
        Me.GroupBox3.Controls.Add(Me.lb20)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.btn20)
        Me.GroupBox3.Controls.Add(Me.numUpDown20)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.lb19)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.btn19)
        Me.GroupBox3.Controls.Add(Me.numUpDown19)
        Me.GroupBox3.Controls.Add(Me.Label91)
        Me.GroupBox3.Controls.Add(Me.lb18)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.btn18)
        Me.GroupBox3.Controls.Add(Me.numUpDown18)
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.lb17)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.btn17)
        Me.GroupBox3.Controls.Add(Me.numUpDown17)
        Me.GroupBox3.Controls.Add(Me.Button72)
        Me.GroupBox3.Controls.Add(Me.Button71)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 295)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(643, 286)
        Me.GroupBox3.TabIndex = 95
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "温度传感器17-32"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(338, 223)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(49, 14)
        Me.Label49.TabIndex = 91
        Me.Label49.Text = "NTC-32"
        'lb32
        Me.lb32.AutoSize = True
        Me.lb32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb32.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb32.Location = New System.Drawing.Point(504, 223)
        Me.lb32.Name = "lb32"
        Me.lb32.Size = New System.Drawing.Size(31, 14)
        Me.lb32.TabIndex = 90
        Me.lb32.Text = "---"
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(472, 222)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(16, 15)
        Me.Label51.TabIndex = 94
        Me.Label51.Text = "Ω"
        'btn32
        Me.btn32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn32.ForeColor = System.Drawing.Color.Black
        Me.btn32.Location = New System.Drawing.Point(564, 217)
        Me.btn32.Name = "btn32"
        Me.btn32.Size = New System.Drawing.Size(69, 27)
        Me.btn32.TabIndex = 93
        Me.btn32.Text = "设置"
        Me.btn32.UseVisualStyleBackColor = True
        'numUpDown32
        Me.numUpDown32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown32.Location = New System.Drawing.Point(392, 219)
        Me.numUpDown32.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown32.Name = "numUpDown32"
        Me.numUpDown32.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown32.TabIndex = 92
        Me.numUpDown32.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(338, 195)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 14)
        Me.Label52.TabIndex = 86
        Me.Label52.Text = "NTC-31"
        'lb31
        Me.lb31.AutoSize = True
        Me.lb31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb31.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb31.Location = New System.Drawing.Point(504, 195)
        Me.lb31.Name = "lb31"
        Me.lb31.Size = New System.Drawing.Size(31, 14)
        Me.lb31.TabIndex = 85
        Me.lb31.Text = "---"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(472, 194)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 15)
        Me.Label54.TabIndex = 89
        Me.Label54.Text = "Ω"
        'btn31
        Me.btn31.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn31.ForeColor = System.Drawing.Color.Black
        Me.btn31.Location = New System.Drawing.Point(564, 189)
        Me.btn31.Name = "btn31"
        Me.btn31.Size = New System.Drawing.Size(69, 27)
        Me.btn31.TabIndex = 88
        Me.btn31.Text = "设置"
        Me.btn31.UseVisualStyleBackColor = True
        'numUpDown31
        Me.numUpDown31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown31.Location = New System.Drawing.Point(392, 191)
        Me.numUpDown31.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown31.Name = "numUpDown31"
        Me.numUpDown31.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown31.TabIndex = 87
        Me.numUpDown31.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(338, 167)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(49, 14)
        Me.Label55.TabIndex = 81
        Me.Label55.Text = "NTC-30"
        'lb30
        Me.lb30.AutoSize = True
        Me.lb30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb30.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb30.Location = New System.Drawing.Point(504, 167)
        Me.lb30.Name = "lb30"
        Me.lb30.Size = New System.Drawing.Size(31, 14)
        Me.lb30.TabIndex = 80
        Me.lb30.Text = "---"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(472, 166)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 15)
        Me.Label57.TabIndex = 84
        Me.Label57.Text = "Ω"
        'btn30
        Me.btn30.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn30.ForeColor = System.Drawing.Color.Black
        Me.btn30.Location = New System.Drawing.Point(564, 161)
        Me.btn30.Name = "btn30"
        Me.btn30.Size = New System.Drawing.Size(69, 27)
        Me.btn30.TabIndex = 83
        Me.btn30.Text = "设置"
        Me.btn30.UseVisualStyleBackColor = True
        'numUpDown30
        Me.numUpDown30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown30.Location = New System.Drawing.Point(392, 163)
        Me.numUpDown30.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown30.Name = "numUpDown30"
        Me.numUpDown30.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown30.TabIndex = 82
        Me.numUpDown30.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(338, 139)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(49, 14)
        Me.Label58.TabIndex = 76
        Me.Label58.Text = "NTC-29"
        'lb29
        Me.lb29.AutoSize = True
        Me.lb29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb29.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb29.Location = New System.Drawing.Point(504, 139)
        Me.lb29.Name = "lb29"
        Me.lb29.Size = New System.Drawing.Size(31, 14)
        Me.lb29.TabIndex = 75
        Me.lb29.Text = "---"
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(472, 138)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 15)
        Me.Label60.TabIndex = 79
        Me.Label60.Text = "Ω"
        'btn29
        Me.btn29.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn29.ForeColor = System.Drawing.Color.Black
        Me.btn29.Location = New System.Drawing.Point(564, 133)
        Me.btn29.Name = "btn29"
        Me.btn29.Size = New System.Drawing.Size(69, 27)
        Me.btn29.TabIndex = 78
        Me.btn29.Text = "设置"
        Me.btn29.UseVisualStyleBackColor = True
        'numUpDown29
        Me.numUpDown29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown29.Location = New System.Drawing.Point(392, 135)
        Me.numUpDown29.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown29.Name = "numUpDown29"
        Me.numUpDown29.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown29.TabIndex = 77
        Me.numUpDown29.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(338, 111)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(49, 14)
        Me.Label61.TabIndex = 71
        Me.Label61.Text = "NTC-28"
        'lb28
        Me.lb28.AutoSize = True
        Me.lb28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb28.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb28.Location = New System.Drawing.Point(504, 111)
        Me.lb28.Name = "lb28"
        Me.lb28.Size = New System.Drawing.Size(31, 14)
        Me.lb28.TabIndex = 70
        Me.lb28.Text = "---"
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(472, 110)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(16, 15)
        Me.Label63.TabIndex = 74
        Me.Label63.Text = "Ω"
        'btn28
        Me.btn28.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn28.ForeColor = System.Drawing.Color.Black
        Me.btn28.Location = New System.Drawing.Point(564, 105)
        Me.btn28.Name = "btn28"
        Me.btn28.Size = New System.Drawing.Size(69, 27)
        Me.btn28.TabIndex = 73
        Me.btn28.Text = "设置"
        Me.btn28.UseVisualStyleBackColor = True
        'numUpDown28
        Me.numUpDown28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown28.Location = New System.Drawing.Point(392, 107)
        Me.numUpDown28.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown28.Name = "numUpDown28"
        Me.numUpDown28.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown28.TabIndex = 72
        Me.numUpDown28.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(338, 83)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(49, 14)
        Me.Label64.TabIndex = 66
        Me.Label64.Text = "NTC-27"
        'lb27
        Me.lb27.AutoSize = True
        Me.lb27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb27.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb27.Location = New System.Drawing.Point(504, 83)
        Me.lb27.Name = "lb27"
        Me.lb27.Size = New System.Drawing.Size(31, 14)
        Me.lb27.TabIndex = 65
        Me.lb27.Text = "---"
        'Label66
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(472, 82)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(16, 15)
        Me.Label66.TabIndex = 69
        Me.Label66.Text = "Ω"
        'btn27
        Me.btn27.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn27.ForeColor = System.Drawing.Color.Black
        Me.btn27.Location = New System.Drawing.Point(564, 77)
        Me.btn27.Name = "btn27"
        Me.btn27.Size = New System.Drawing.Size(69, 27)
        Me.btn27.TabIndex = 68
        Me.btn27.Text = "设置"
        Me.btn27.UseVisualStyleBackColor = True
        'numUpDown27
        Me.numUpDown27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown27.Location = New System.Drawing.Point(392, 79)
        Me.numUpDown27.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown27.Name = "numUpDown27"
        Me.numUpDown27.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown27.TabIndex = 67
        Me.numUpDown27.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label67
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(338, 55)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(49, 14)
        Me.Label67.TabIndex = 61
        Me.Label67.Text = "NTC-26"
        'lb26
        Me.lb26.AutoSize = True
        Me.lb26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb26.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb26.Location = New System.Drawing.Point(504, 55)
        Me.lb26.Name = "lb26"
        Me.lb26.Size = New System.Drawing.Size(31, 14)
        Me.lb26.TabIndex = 60
        Me.lb26.Text = "---"
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(472, 54)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(16, 15)
        Me.Label69.TabIndex = 64
        Me.Label69.Text = "Ω"
        'btn26
        Me.btn26.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn26.ForeColor = System.Drawing.Color.Black
        Me.btn26.Location = New System.Drawing.Point(564, 49)
        Me.btn26.Name = "btn26"
        Me.btn26.Size = New System.Drawing.Size(69, 27)
        Me.btn26.TabIndex = 63
        Me.btn26.Text = "设置"
        Me.btn26.UseVisualStyleBackColor = True
        'numUpDown26
        Me.numUpDown26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown26.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown26.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown26.Name = "numUpDown26"
        Me.numUpDown26.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown26.TabIndex = 62
        Me.numUpDown26.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label70
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(338, 27)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(49, 14)
        Me.Label70.TabIndex = 56
        Me.Label70.Text = "NTC-25"
        'lb25
        Me.lb25.AutoSize = True
        Me.lb25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb25.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb25.Location = New System.Drawing.Point(504, 27)
        Me.lb25.Name = "lb25"
        Me.lb25.Size = New System.Drawing.Size(31, 14)
        Me.lb25.TabIndex = 55
        Me.lb25.Text = "---"
        'Label72
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(472, 26)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(16, 15)
        Me.Label72.TabIndex = 59
        Me.Label72.Text = "Ω"
        'btn25
        Me.btn25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn25.ForeColor = System.Drawing.Color.Black
        Me.btn25.Location = New System.Drawing.Point(564, 21)
        Me.btn25.Name = "btn25"
        Me.btn25.Size = New System.Drawing.Size(69, 27)
        Me.btn25.TabIndex = 58
        Me.btn25.Text = "设置"
        Me.btn25.UseVisualStyleBackColor = True
        'numUpDown25
        Me.numUpDown25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown25.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown25.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown25.Name = "numUpDown25"
        Me.numUpDown25.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown25.TabIndex = 57
        Me.numUpDown25.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(10, 224)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(49, 14)
        Me.Label73.TabIndex = 51
        Me.Label73.Text = "NTC-24"
        'lb24
        Me.lb24.AutoSize = True
        Me.lb24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb24.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb24.Location = New System.Drawing.Point(176, 224)
        Me.lb24.Name = "lb24"
        Me.lb24.Size = New System.Drawing.Size(31, 14)
        Me.lb24.TabIndex = 50
        Me.lb24.Text = "---"
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(144, 223)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(16, 15)
        Me.Label75.TabIndex = 54
        Me.Label75.Text = "Ω"
        'btn24
        Me.btn24.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn24.ForeColor = System.Drawing.Color.Black
        Me.btn24.Location = New System.Drawing.Point(236, 218)
        Me.btn24.Name = "btn24"
        Me.btn24.Size = New System.Drawing.Size(69, 27)
        Me.btn24.TabIndex = 53
        Me.btn24.Text = "设置"
        Me.btn24.UseVisualStyleBackColor = True
        'numUpDown24
        Me.numUpDown24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown24.Location = New System.Drawing.Point(64, 220)
        Me.numUpDown24.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown24.Name = "numUpDown24"
        Me.numUpDown24.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown24.TabIndex = 52
        Me.numUpDown24.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label76
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(10, 196)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 14)
        Me.Label76.TabIndex = 46
        Me.Label76.Text = "NTC-23"
        'lb23
        Me.lb23.AutoSize = True
        Me.lb23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb23.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb23.Location = New System.Drawing.Point(176, 196)
        Me.lb23.Name = "lb23"
        Me.lb23.Size = New System.Drawing.Size(31, 14)
        Me.lb23.TabIndex = 45
        Me.lb23.Text = "---"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(144, 195)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(16, 15)
        Me.Label78.TabIndex = 49
        Me.Label78.Text = "Ω"
        'btn23
        Me.btn23.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn23.ForeColor = System.Drawing.Color.Black
        Me.btn23.Location = New System.Drawing.Point(236, 190)
        Me.btn23.Name = "btn23"
        Me.btn23.Size = New System.Drawing.Size(69, 27)
        Me.btn23.TabIndex = 48
        Me.btn23.Text = "设置"
        Me.btn23.UseVisualStyleBackColor = True
        'numUpDown23
        Me.numUpDown23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown23.Location = New System.Drawing.Point(64, 192)
        Me.numUpDown23.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown23.Name = "numUpDown23"
        Me.numUpDown23.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown23.TabIndex = 47
        Me.numUpDown23.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(10, 168)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(49, 14)
        Me.Label79.TabIndex = 41
        Me.Label79.Text = "NTC-22"
        'lb22
        Me.lb22.AutoSize = True
        Me.lb22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb22.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb22.Location = New System.Drawing.Point(176, 168)
        Me.lb22.Name = "lb22"
        Me.lb22.Size = New System.Drawing.Size(31, 14)
        Me.lb22.TabIndex = 40
        Me.lb22.Text = "---"
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(144, 167)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(16, 15)
        Me.Label81.TabIndex = 44
        Me.Label81.Text = "Ω"
        'btn22
        Me.btn22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn22.ForeColor = System.Drawing.Color.Black
        Me.btn22.Location = New System.Drawing.Point(236, 162)
        Me.btn22.Name = "btn22"
        Me.btn22.Size = New System.Drawing.Size(69, 27)
        Me.btn22.TabIndex = 43
        Me.btn22.Text = "设置"
        Me.btn22.UseVisualStyleBackColor = True
        'numUpDown22
        Me.numUpDown22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown22.Location = New System.Drawing.Point(64, 164)
        Me.numUpDown22.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown22.Name = "numUpDown22"
        Me.numUpDown22.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown22.TabIndex = 42
        Me.numUpDown22.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(10, 140)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(49, 14)
        Me.Label82.TabIndex = 36
        Me.Label82.Text = "NTC-21"
        'lb21
        Me.lb21.AutoSize = True
        Me.lb21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb21.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb21.Location = New System.Drawing.Point(176, 140)
        Me.lb21.Name = "lb21"
        Me.lb21.Size = New System.Drawing.Size(31, 14)
        Me.lb21.TabIndex = 35
        Me.lb21.Text = "---"
        'Label84
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Location = New System.Drawing.Point(144, 139)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 15)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = "Ω"
        'btn21
        Me.btn21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn21.ForeColor = System.Drawing.Color.Black
        Me.btn21.Location = New System.Drawing.Point(236, 134)
        Me.btn21.Name = "btn21"
        Me.btn21.Size = New System.Drawing.Size(69, 27)
        Me.btn21.TabIndex = 38
        Me.btn21.Text = "设置"
        Me.btn21.UseVisualStyleBackColor = True
        'numUpDown21
        Me.numUpDown21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown21.Location = New System.Drawing.Point(64, 136)
        Me.numUpDown21.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown21.Name = "numUpDown21"
        Me.numUpDown21.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown21.TabIndex = 37
        Me.numUpDown21.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label85
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(10, 112)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(49, 14)
        Me.Label85.TabIndex = 31
        Me.Label85.Text = "NTC-20"
        'lb20
        Me.lb20.AutoSize = True
        Me.lb20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb20.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb20.Location = New System.Drawing.Point(176, 112)
        Me.lb20.Name = "lb20"
        Me.lb20.Size = New System.Drawing.Size(31, 14)
        Me.lb20.TabIndex = 30
        Me.lb20.Text = "---"
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Location = New System.Drawing.Point(144, 111)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(16, 15)
        Me.Label87.TabIndex = 34
        Me.Label87.Text = "Ω"
        'btn20
        Me.btn20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn20.ForeColor = System.Drawing.Color.Black
        Me.btn20.Location = New System.Drawing.Point(236, 106)
        Me.btn20.Name = "btn20"
        Me.btn20.Size = New System.Drawing.Size(69, 27)
        Me.btn20.TabIndex = 33
        Me.btn20.Text = "设置"
        Me.btn20.UseVisualStyleBackColor = True
        'numUpDown20
        Me.numUpDown20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown20.Location = New System.Drawing.Point(64, 108)
        Me.numUpDown20.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown20.Name = "numUpDown20"
        Me.numUpDown20.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown20.TabIndex = 32
        Me.numUpDown20.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(10, 84)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(49, 14)
        Me.Label88.TabIndex = 26
        Me.Label88.Text = "NTC-19"
        'lb19
        Me.lb19.AutoSize = True
        Me.lb19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb19.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb19.Location = New System.Drawing.Point(176, 84)
        Me.lb19.Name = "lb19"
        Me.lb19.Size = New System.Drawing.Size(31, 14)
        Me.lb19.TabIndex = 25
        Me.lb19.Text = "---"
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(144, 83)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(16, 15)
        Me.Label90.TabIndex = 29
        Me.Label90.Text = "Ω"
        'btn19
        Me.btn19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn19.ForeColor = System.Drawing.Color.Black
        Me.btn19.Location = New System.Drawing.Point(236, 78)
        Me.btn19.Name = "btn19"
        Me.btn19.Size = New System.Drawing.Size(69, 27)
        Me.btn19.TabIndex = 28
        Me.btn19.Text = "设置"
        Me.btn19.UseVisualStyleBackColor = True
        'numUpDown19
        Me.numUpDown19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown19.Location = New System.Drawing.Point(64, 80)
        Me.numUpDown19.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown19.Name = "numUpDown19"
        Me.numUpDown19.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown19.TabIndex = 27
        Me.numUpDown19.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(10, 56)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(49, 14)
        Me.Label91.TabIndex = 21
        Me.Label91.Text = "NTC-18"
        'lb18
        Me.lb18.AutoSize = True
        Me.lb18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb18.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb18.Location = New System.Drawing.Point(176, 56)
        Me.lb18.Name = "lb18"
        Me.lb18.Size = New System.Drawing.Size(31, 14)
        Me.lb18.TabIndex = 20
        Me.lb18.Text = "---"
        'Label93
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(144, 55)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(16, 15)
        Me.Label93.TabIndex = 24
        Me.Label93.Text = "Ω"
        'btn18
        Me.btn18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn18.ForeColor = System.Drawing.Color.Black
        Me.btn18.Location = New System.Drawing.Point(236, 50)
        Me.btn18.Name = "btn18"
        Me.btn18.Size = New System.Drawing.Size(69, 27)
        Me.btn18.TabIndex = 23
        Me.btn18.Text = "设置"
        Me.btn18.UseVisualStyleBackColor = True
        'numUpDown18
        Me.numUpDown18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown18.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown18.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown18.Name = "numUpDown18"
        Me.numUpDown18.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown18.TabIndex = 22
        Me.numUpDown18.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label94
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(10, 28)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(49, 14)
        Me.Label94.TabIndex = 16
        Me.Label94.Text = "NTC-17"
        'lb17
        Me.lb17.AutoSize = True
        Me.lb17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb17.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb17.Location = New System.Drawing.Point(176, 28)
        Me.lb17.Name = "lb17"
        Me.lb17.Size = New System.Drawing.Size(31, 14)
        Me.lb17.TabIndex = 15
        Me.lb17.Text = "---"
        'Label96
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(144, 27)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(16, 15)
        Me.Label96.TabIndex = 19
        Me.Label96.Text = "Ω"
        'btn17
        Me.btn17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn17.ForeColor = System.Drawing.Color.Black
        Me.btn17.Location = New System.Drawing.Point(236, 22)
        Me.btn17.Name = "btn17"
        Me.btn17.Size = New System.Drawing.Size(69, 27)
        Me.btn17.TabIndex = 18
        Me.btn17.Text = "设置"
        Me.btn17.UseVisualStyleBackColor = True
        'numUpDown17
        Me.numUpDown17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown17.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown17.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown17.Name = "numUpDown17"
        Me.numUpDown17.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown17.TabIndex = 17
        Me.numUpDown17.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Button72
        Me.Button72.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button72.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button72.Location = New System.Drawing.Point(516, 248)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(92, 28)
        Me.Button72.TabIndex = 4
        Me.Button72.Text = "一键设置"
        Me.Button72.UseVisualStyleBackColor = False
        'Button71
        Me.Button71.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button71.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button71.Location = New System.Drawing.Point(405, 248)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(92, 28)
        Me.Button71.TabIndex = 3
        Me.Button71.Text = "恢复默认"
        Me.Button71.UseVisualStyleBackColor = False
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.Label196)
        Me.GroupBox6.Controls.Add(Me.lb67)
        Me.GroupBox6.Controls.Add(Me.Label198)
        Me.GroupBox6.Controls.Add(Me.btn67)
        Me.GroupBox6.Controls.Add(Me.numUpDown67)
        Me.GroupBox6.Controls.Add(Me.Label220)
        Me.GroupBox6.Controls.Add(Me.lb65)
        Me.GroupBox6.Controls.Add(Me.Label222)
        Me.GroupBox6.Controls.Add(Me.btn65)
        Me.GroupBox6.Controls.Add(Me.numUpDown65)
        Me.GroupBox6.Controls.Add(Me.Button80)
        Me.GroupBox6.Controls.Add(Me.Button79)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(8, 587)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(643, 117)
        Me.GroupBox6.TabIndex = 99
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "温度传感器65-68"
        'Label196
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.Location = New System.Drawing.Point(338, 27)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(49, 14)
        Me.Label196.TabIndex = 86
        Me.Label196.Text = "NTC-34"
        'lb67
        Me.lb67.AutoSize = True
        Me.lb67.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb67.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb67.Location = New System.Drawing.Point(504, 27)
        Me.lb67.Name = "lb67"
        Me.lb67.Size = New System.Drawing.Size(31, 14)
        Me.lb67.TabIndex = 85
        Me.lb67.Text = "---"
        'Label198
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label198.Location = New System.Drawing.Point(472, 26)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(16, 15)
        Me.Label198.TabIndex = 89
        Me.Label198.Text = "Ω"
        'btn67
        Me.btn67.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn67.ForeColor = System.Drawing.Color.Black
        Me.btn67.Location = New System.Drawing.Point(564, 21)
        Me.btn67.Name = "btn67"
        Me.btn67.Size = New System.Drawing.Size(69, 27)
        Me.btn67.TabIndex = 88
        Me.btn67.Text = "设置"
        Me.btn67.UseVisualStyleBackColor = True
        'numUpDown67
        Me.numUpDown67.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown67.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown67.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown67.Name = "numUpDown67"
        Me.numUpDown67.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown67.TabIndex = 87
        Me.numUpDown67.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label220
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.Black
        Me.Label220.Location = New System.Drawing.Point(10, 28)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(49, 14)
        Me.Label220.TabIndex = 46
        Me.Label220.Text = "NTC-33"
        'lb65
        Me.lb65.AutoSize = True
        Me.lb65.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb65.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb65.Location = New System.Drawing.Point(176, 28)
        Me.lb65.Name = "lb65"
        Me.lb65.Size = New System.Drawing.Size(31, 14)
        Me.lb65.TabIndex = 45
        Me.lb65.Text = "---"
        'Label222
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label222.Location = New System.Drawing.Point(144, 27)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(16, 15)
        Me.Label222.TabIndex = 49
        Me.Label222.Text = "Ω"
        'btn65
        Me.btn65.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn65.ForeColor = System.Drawing.Color.Black
        Me.btn65.Location = New System.Drawing.Point(236, 22)
        Me.btn65.Name = "btn65"
        Me.btn65.Size = New System.Drawing.Size(69, 27)
        Me.btn65.TabIndex = 48
        Me.btn65.Text = "设置"
        Me.btn65.UseVisualStyleBackColor = True
        'numUpDown65
        Me.numUpDown65.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown65.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown65.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown65.Name = "numUpDown65"
        Me.numUpDown65.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown65.TabIndex = 47
        Me.numUpDown65.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Button80
        Me.Button80.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button80.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button80.Location = New System.Drawing.Point(516, 80)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(92, 28)
        Me.Button80.TabIndex = 4
        Me.Button80.Text = "一键设置"
        Me.Button80.UseVisualStyleBackColor = False
        'Button79
        Me.Button79.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button79.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button79.Location = New System.Drawing.Point(405, 80)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(92, 28)
        Me.Button79.TabIndex = 3
        Me.Button79.Text = "恢复默认"
        Me.Button79.UseVisualStyleBackColor = False
        'Button88
        Me.Button88.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button88.Location = New System.Drawing.Point(225, 739)
        Me.Button88.Margin = New System.Windows.Forms.Padding(30)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(237, 29)
        Me.Button88.TabIndex = 11
        Me.Button88.Text = "Restore default calibration"
        Me.Button88.UseVisualStyleBackColor = True
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        'Err
        Me.Err.ContainerControl = Me
        'Panel1
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Button88)
        Me.Panel1.Location = New System.Drawing.Point(0, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 772)
        Me.Panel1.TabIndex = 1
        'frm_Adjust
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 796)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Adjust"
        Me.Text = "frmAdjust"
        Me.GroupBox1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numUpDown67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
