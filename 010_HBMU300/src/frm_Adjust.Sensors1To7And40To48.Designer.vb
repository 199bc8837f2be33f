Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'numUpDown8
        '
        Me.numUpDown8.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown8.Name = "numUpDown8"
        Me.numUpDown8.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown8.TabIndex = 52
        Me.numUpDown8.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(10, 196)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 14)
        Me.Label28.TabIndex = 46
        Me.Label28.Text = "NTC-7"
        '
        'lb7
        '
        Me.lb7.AutoSize = True
        Me.lb7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb7.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb7.Location = New System.Drawing.Point(176, 196)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(31, 14)
        Me.lb7.TabIndex = 45
        Me.lb7.Text = "---"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(144, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 15)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "Ω"
        '
        'btn7
        '
        Me.btn7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.Black
        Me.btn7.Location = New System.Drawing.Point(236, 190)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(69, 27)
        Me.btn7.TabIndex = 48
        Me.btn7.Text = "设置"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'numUpDown7
        '
        Me.numUpDown7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown7.Location = New System.Drawing.Point(64, 192)
        Me.numUpDown7.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown7.Name = "numUpDown7"
        Me.numUpDown7.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown7.TabIndex = 47
        Me.numUpDown7.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(10, 168)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 14)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "NTC-6"
        '
        'lb6
        '
        Me.lb6.AutoSize = True
        Me.lb6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb6.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb6.Location = New System.Drawing.Point(176, 168)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(31, 14)
        Me.lb6.TabIndex = 40
        Me.lb6.Text = "---"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(144, 167)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 15)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "Ω"
        '
        'btn6
        '
        Me.btn6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.Black
        Me.btn6.Location = New System.Drawing.Point(236, 162)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(69, 27)
        Me.btn6.TabIndex = 43
        Me.btn6.Text = "设置"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'numUpDown6
        '
        Me.numUpDown6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown6.Location = New System.Drawing.Point(64, 164)
        Me.numUpDown6.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown6.Name = "numUpDown6"
        Me.numUpDown6.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown6.TabIndex = 42
        Me.numUpDown6.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(10, 140)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 14)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "NTC-5"
        '
        'lb5
        '
        Me.lb5.AutoSize = True
        Me.lb5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb5.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb5.Location = New System.Drawing.Point(176, 140)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(31, 14)
        Me.lb5.TabIndex = 35
        Me.lb5.Text = "---"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(144, 139)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 15)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "Ω"
        '
        'btn5
        '
        Me.btn5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.Black
        Me.btn5.Location = New System.Drawing.Point(236, 134)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(69, 27)
        Me.btn5.TabIndex = 38
        Me.btn5.Text = "设置"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'numUpDown5
        '
        Me.numUpDown5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown5.Location = New System.Drawing.Point(64, 136)
        Me.numUpDown5.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown5.Name = "numUpDown5"
        Me.numUpDown5.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown5.TabIndex = 37
        Me.numUpDown5.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(10, 112)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 14)
        Me.Label37.TabIndex = 31
        Me.Label37.Text = "NTC-4"
        '
        'lb4
        '
        Me.lb4.AutoSize = True
        Me.lb4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb4.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb4.Location = New System.Drawing.Point(176, 112)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(31, 14)
        Me.lb4.TabIndex = 30
        Me.lb4.Text = "---"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(144, 111)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 15)
        Me.Label39.TabIndex = 34
        Me.Label39.Text = "Ω"
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.Black
        Me.btn4.Location = New System.Drawing.Point(236, 106)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(69, 27)
        Me.btn4.TabIndex = 33
        Me.btn4.Text = "设置"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'numUpDown4
        '
        Me.numUpDown4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown4.Location = New System.Drawing.Point(64, 108)
        Me.numUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown4.Name = "numUpDown4"
        Me.numUpDown4.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown4.TabIndex = 32
        Me.numUpDown4.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(10, 84)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 14)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "NTC-3"
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb3.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb3.Location = New System.Drawing.Point(176, 84)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(31, 14)
        Me.lb3.TabIndex = 25
        Me.lb3.Text = "---"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(144, 83)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 15)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "Ω"
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.Black
        Me.btn3.Location = New System.Drawing.Point(236, 78)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(69, 27)
        Me.btn3.TabIndex = 28
        Me.btn3.Text = "设置"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'numUpDown3
        '
        Me.numUpDown3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown3.Location = New System.Drawing.Point(64, 80)
        Me.numUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown3.Name = "numUpDown3"
        Me.numUpDown3.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown3.TabIndex = 27
        Me.numUpDown3.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(10, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(42, 14)
        Me.Label43.TabIndex = 21
        Me.Label43.Text = "NTC-2"
        '
        'lb2
        '
        Me.lb2.AutoSize = True
        Me.lb2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb2.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb2.Location = New System.Drawing.Point(176, 56)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(31, 14)
        Me.lb2.TabIndex = 20
        Me.lb2.Text = "---"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(144, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 15)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "Ω"
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.Black
        Me.btn2.Location = New System.Drawing.Point(236, 50)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(69, 27)
        Me.btn2.TabIndex = 23
        Me.btn2.Text = "设置"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'numUpDown2
        '
        Me.numUpDown2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown2.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown2.Name = "numUpDown2"
        Me.numUpDown2.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown2.TabIndex = 22
        Me.numUpDown2.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(10, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(42, 14)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "NTC-1"
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb1.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb1.Location = New System.Drawing.Point(176, 28)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(31, 14)
        Me.lb1.TabIndex = 15
        Me.lb1.Text = "---"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(144, 27)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 15)
        Me.Label48.TabIndex = 19
        Me.Label48.Text = "Ω"
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.Black
        Me.btn1.Location = New System.Drawing.Point(236, 22)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(69, 27)
        Me.btn1.TabIndex = 18
        Me.btn1.Text = "设置"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'numUpDown1
        '
        Me.numUpDown1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown1.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown1.Name = "numUpDown1"
        Me.numUpDown1.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown1.TabIndex = 17
        Me.numUpDown1.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Button74
        '
        Me.Button74.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button74.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button74.Location = New System.Drawing.Point(516, 248)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(92, 28)
        Me.Button74.TabIndex = 4
        Me.Button74.Text = "一键设置"
        Me.Button74.UseVisualStyleBackColor = False
        '
        'Button73
        '
        Me.Button73.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button73.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button73.Location = New System.Drawing.Point(405, 248)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(92, 28)
        Me.Button73.TabIndex = 3
        Me.Button73.Text = "恢复默认"
        Me.Button73.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label97)
        Me.GroupBox4.Controls.Add(Me.lb48)
        Me.GroupBox4.Controls.Add(Me.Label99)
        Me.GroupBox4.Controls.Add(Me.btn48)
        Me.GroupBox4.Controls.Add(Me.numUpDown48)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.lb47)
        Me.GroupBox4.Controls.Add(Me.Label102)
        Me.GroupBox4.Controls.Add(Me.btn47)
        Me.GroupBox4.Controls.Add(Me.numUpDown47)
        Me.GroupBox4.Controls.Add(Me.Label103)
        Me.GroupBox4.Controls.Add(Me.lb46)
        Me.GroupBox4.Controls.Add(Me.Label105)
        Me.GroupBox4.Controls.Add(Me.btn46)
        Me.GroupBox4.Controls.Add(Me.numUpDown46)
        Me.GroupBox4.Controls.Add(Me.Label106)
        Me.GroupBox4.Controls.Add(Me.lb45)
        Me.GroupBox4.Controls.Add(Me.Label108)
        Me.GroupBox4.Controls.Add(Me.btn45)
        Me.GroupBox4.Controls.Add(Me.numUpDown45)
        Me.GroupBox4.Controls.Add(Me.Label109)
        Me.GroupBox4.Controls.Add(Me.lb44)
        Me.GroupBox4.Controls.Add(Me.Label111)
        Me.GroupBox4.Controls.Add(Me.btn44)
        Me.GroupBox4.Controls.Add(Me.numUpDown44)
        Me.GroupBox4.Controls.Add(Me.Label112)
        Me.GroupBox4.Controls.Add(Me.lb43)
        Me.GroupBox4.Controls.Add(Me.Label114)
        Me.GroupBox4.Controls.Add(Me.btn43)
        Me.GroupBox4.Controls.Add(Me.numUpDown43)
        Me.GroupBox4.Controls.Add(Me.Label115)
        Me.GroupBox4.Controls.Add(Me.lb42)
        Me.GroupBox4.Controls.Add(Me.Label117)
        Me.GroupBox4.Controls.Add(Me.btn42)
        Me.GroupBox4.Controls.Add(Me.numUpDown42)
        Me.GroupBox4.Controls.Add(Me.Label118)
        Me.GroupBox4.Controls.Add(Me.lb41)
        Me.GroupBox4.Controls.Add(Me.Label120)
        Me.GroupBox4.Controls.Add(Me.btn41)
        Me.GroupBox4.Controls.Add(Me.numUpDown41)
        Me.GroupBox4.Controls.Add(Me.Label121)
        Me.GroupBox4.Controls.Add(Me.lb40)
        Me.GroupBox4.Controls.Add(Me.Label123)
        Me.GroupBox4.Controls.Add(Me.btn40)
        Me.GroupBox4.Controls.Add(Me.numUpDown40)
        Me.GroupBox4.Controls.Add(Me.Label124)
        Me.GroupBox4.Controls.Add(Me.lb39)
        Me.GroupBox4.Controls.Add(Me.Label126)
        Me.GroupBox4.Controls.Add(Me.btn39)
        Me.GroupBox4.Controls.Add(Me.numUpDown39)
        Me.GroupBox4.Controls.Add(Me.Label127)
        Me.GroupBox4.Controls.Add(Me.lb38)
        Me.GroupBox4.Controls.Add(Me.Label129)
        Me.GroupBox4.Controls.Add(Me.btn38)
        Me.GroupBox4.Controls.Add(Me.numUpDown38)
        Me.GroupBox4.Controls.Add(Me.Label130)
        Me.GroupBox4.Controls.Add(Me.lb37)
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.GroupBox4.Controls.Add(Me.btn37)
        Me.GroupBox4.Controls.Add(Me.numUpDown37)
        Me.GroupBox4.Controls.Add(Me.Label133)
        Me.GroupBox4.Controls.Add(Me.lb36)
        Me.GroupBox4.Controls.Add(Me.Label135)
        Me.GroupBox4.Controls.Add(Me.btn36)
        Me.GroupBox4.Controls.Add(Me.numUpDown36)
        Me.GroupBox4.Controls.Add(Me.Label136)
        Me.GroupBox4.Controls.Add(Me.lb35)
        Me.GroupBox4.Controls.Add(Me.Label138)
        Me.GroupBox4.Controls.Add(Me.btn35)
        Me.GroupBox4.Controls.Add(Me.numUpDown35)
        Me.GroupBox4.Controls.Add(Me.Label139)
        Me.GroupBox4.Controls.Add(Me.lb34)
        Me.GroupBox4.Controls.Add(Me.Label141)
        Me.GroupBox4.Controls.Add(Me.btn34)
        Me.GroupBox4.Controls.Add(Me.numUpDown34)
        Me.GroupBox4.Controls.Add(Me.Label142)
        Me.GroupBox4.Controls.Add(Me.lb33)
        Me.GroupBox4.Controls.Add(Me.Label144)
        Me.GroupBox4.Controls.Add(Me.btn33)
        Me.GroupBox4.Controls.Add(Me.numUpDown33)
        Me.GroupBox4.Controls.Add(Me.Button76)
        Me.GroupBox4.Controls.Add(Me.Button75)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 295)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(643, 286)
        Me.GroupBox4.TabIndex = 97
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "温度传感器33-48"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(338, 223)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(49, 14)
        Me.Label97.TabIndex = 91
        Me.Label97.Text = "NTC-48"
        '
        'lb48
        '
        Me.lb48.AutoSize = True
        Me.lb48.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb48.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb48.Location = New System.Drawing.Point(504, 223)
        Me.lb48.Name = "lb48"
        Me.lb48.Size = New System.Drawing.Size(31, 14)
        Me.lb48.TabIndex = 90
        Me.lb48.Text = "---"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(472, 222)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(16, 15)
        Me.Label99.TabIndex = 94
        Me.Label99.Text = "Ω"
        '
        'btn48
        '
        Me.btn48.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn48.ForeColor = System.Drawing.Color.Black
        Me.btn48.Location = New System.Drawing.Point(564, 217)
        Me.btn48.Name = "btn48"
        Me.btn48.Size = New System.Drawing.Size(69, 27)
        Me.btn48.TabIndex = 93
        Me.btn48.Text = "设置"
        Me.btn48.UseVisualStyleBackColor = True
        '
        'numUpDown48
        '
        Me.numUpDown48.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown48.Location = New System.Drawing.Point(392, 219)
        Me.numUpDown48.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown48.Name = "numUpDown48"
        Me.numUpDown48.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown48.TabIndex = 92
        Me.numUpDown48.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(338, 195)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(49, 14)
        Me.Label100.TabIndex = 86
        Me.Label100.Text = "NTC-47"
        '
        'lb47
        '
        Me.lb47.AutoSize = True
        Me.lb47.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb47.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb47.Location = New System.Drawing.Point(504, 195)
        Me.lb47.Name = "lb47"
        Me.lb47.Size = New System.Drawing.Size(31, 14)
        Me.lb47.TabIndex = 85
        Me.lb47.Text = "---"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label102.Location = New System.Drawing.Point(472, 194)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(16, 15)
        Me.Label102.TabIndex = 89
        Me.Label102.Text = "Ω"
        '
        'btn47
        '
        Me.btn47.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn47.ForeColor = System.Drawing.Color.Black
        Me.btn47.Location = New System.Drawing.Point(564, 189)
        Me.btn47.Name = "btn47"
        Me.btn47.Size = New System.Drawing.Size(69, 27)
        Me.btn47.TabIndex = 88
        Me.btn47.Text = "设置"
        Me.btn47.UseVisualStyleBackColor = True
        '
        'numUpDown47
        '
        Me.numUpDown47.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown47.Location = New System.Drawing.Point(392, 191)
        Me.numUpDown47.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown47.Name = "numUpDown47"
        Me.numUpDown47.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown47.TabIndex = 87
        Me.numUpDown47.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(338, 167)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(49, 14)
        Me.Label103.TabIndex = 81
        Me.Label103.Text = "NTC-46"
        '
        'lb46
        '
        Me.lb46.AutoSize = True
        Me.lb46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb46.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb46.Location = New System.Drawing.Point(504, 167)
        Me.lb46.Name = "lb46"
        Me.lb46.Size = New System.Drawing.Size(31, 14)
        Me.lb46.TabIndex = 80
        Me.lb46.Text = "---"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(472, 166)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(16, 15)
        Me.Label105.TabIndex = 84
        Me.Label105.Text = "Ω"
        '
        'btn46
        '
        Me.btn46.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn46.ForeColor = System.Drawing.Color.Black
        Me.btn46.Location = New System.Drawing.Point(564, 161)
        Me.btn46.Name = "btn46"
        Me.btn46.Size = New System.Drawing.Size(69, 27)
        Me.btn46.TabIndex = 83
        Me.btn46.Text = "设置"
        Me.btn46.UseVisualStyleBackColor = True
        '
        'numUpDown46
        '
        Me.numUpDown46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown46.Location = New System.Drawing.Point(392, 163)
        Me.numUpDown46.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown46.Name = "numUpDown46"
        Me.numUpDown46.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown46.TabIndex = 82
        Me.numUpDown46.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(338, 139)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(49, 14)
        Me.Label106.TabIndex = 76
        Me.Label106.Text = "NTC-45"
        '
        'lb45
        '
        Me.lb45.AutoSize = True
        Me.lb45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb45.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb45.Location = New System.Drawing.Point(504, 139)
        Me.lb45.Name = "lb45"
        Me.lb45.Size = New System.Drawing.Size(31, 14)
        Me.lb45.TabIndex = 75
        Me.lb45.Text = "---"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(472, 138)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(16, 15)
        Me.Label108.TabIndex = 79
        Me.Label108.Text = "Ω"
        '
        'btn45
        '
        Me.btn45.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn45.ForeColor = System.Drawing.Color.Black
        Me.btn45.Location = New System.Drawing.Point(564, 133)
        Me.btn45.Name = "btn45"
        Me.btn45.Size = New System.Drawing.Size(69, 27)
        Me.btn45.TabIndex = 78
        Me.btn45.Text = "设置"
        Me.btn45.UseVisualStyleBackColor = True
        '
        'numUpDown45
        '
        Me.numUpDown45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown45.Location = New System.Drawing.Point(392, 135)
        Me.numUpDown45.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown45.Name = "numUpDown45"
        Me.numUpDown45.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown45.TabIndex = 77
        Me.numUpDown45.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(338, 111)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(49, 14)
        Me.Label109.TabIndex = 71
        Me.Label109.Text = "NTC-44"
        '
        'lb44
        '
        Me.lb44.AutoSize = True
        Me.lb44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb44.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb44.Location = New System.Drawing.Point(504, 111)
        Me.lb44.Name = "lb44"
        Me.lb44.Size = New System.Drawing.Size(31, 14)
        Me.lb44.TabIndex = 70
        Me.lb44.Text = "---"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(472, 110)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(16, 15)
        Me.Label111.TabIndex = 74
        Me.Label111.Text = "Ω"
        '
        'btn44
        '
        Me.btn44.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn44.ForeColor = System.Drawing.Color.Black
        Me.btn44.Location = New System.Drawing.Point(564, 105)
        Me.btn44.Name = "btn44"
        Me.btn44.Size = New System.Drawing.Size(69, 27)
        Me.btn44.TabIndex = 73
        Me.btn44.Text = "设置"
        Me.btn44.UseVisualStyleBackColor = True
        '
        'numUpDown44
        '
        Me.numUpDown44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown44.Location = New System.Drawing.Point(392, 107)
        Me.numUpDown44.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown44.Name = "numUpDown44"
        Me.numUpDown44.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown44.TabIndex = 72
        Me.numUpDown44.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(338, 83)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(49, 14)
        Me.Label112.TabIndex = 66
        Me.Label112.Text = "NTC-43"
        '
        'lb43
        '
        Me.lb43.AutoSize = True
        Me.lb43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb43.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb43.Location = New System.Drawing.Point(504, 83)
        Me.lb43.Name = "lb43"
        Me.lb43.Size = New System.Drawing.Size(31, 14)
        Me.lb43.TabIndex = 65
        Me.lb43.Text = "---"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label114.Location = New System.Drawing.Point(472, 82)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(16, 15)
        Me.Label114.TabIndex = 69
        Me.Label114.Text = "Ω"
        '
        'btn43
        '
        Me.btn43.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn43.ForeColor = System.Drawing.Color.Black
        Me.btn43.Location = New System.Drawing.Point(564, 77)
        Me.btn43.Name = "btn43"
        Me.btn43.Size = New System.Drawing.Size(69, 27)
        Me.btn43.TabIndex = 68
        Me.btn43.Text = "设置"
        Me.btn43.UseVisualStyleBackColor = True
        '
        'numUpDown43
        '
        Me.numUpDown43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown43.Location = New System.Drawing.Point(392, 79)
        Me.numUpDown43.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown43.Name = "numUpDown43"
        Me.numUpDown43.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown43.TabIndex = 67
        Me.numUpDown43.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(338, 55)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(49, 14)
        Me.Label115.TabIndex = 61
        Me.Label115.Text = "NTC-42"
        '
        'lb42
        '
        Me.lb42.AutoSize = True
        Me.lb42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb42.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb42.Location = New System.Drawing.Point(504, 55)
        Me.lb42.Name = "lb42"
        Me.lb42.Size = New System.Drawing.Size(31, 14)
        Me.lb42.TabIndex = 60
        Me.lb42.Text = "---"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label117.Location = New System.Drawing.Point(472, 54)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(16, 15)
        Me.Label117.TabIndex = 64
        Me.Label117.Text = "Ω"
        '
        'btn42
        '
        Me.btn42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn42.ForeColor = System.Drawing.Color.Black
        Me.btn42.Location = New System.Drawing.Point(564, 49)
        Me.btn42.Name = "btn42"
        Me.btn42.Size = New System.Drawing.Size(69, 27)
        Me.btn42.TabIndex = 63
        Me.btn42.Text = "设置"
        Me.btn42.UseVisualStyleBackColor = True
        '
        'numUpDown42
        '
        Me.numUpDown42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown42.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown42.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown42.Name = "numUpDown42"
        Me.numUpDown42.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown42.TabIndex = 62
        Me.numUpDown42.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(338, 27)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(49, 14)
        Me.Label118.TabIndex = 56
        Me.Label118.Text = "NTC-41"
        '
        'lb41
        '
        Me.lb41.AutoSize = True
        Me.lb41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb41.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb41.Location = New System.Drawing.Point(504, 27)
        Me.lb41.Name = "lb41"
        Me.lb41.Size = New System.Drawing.Size(31, 14)
        Me.lb41.TabIndex = 55
        Me.lb41.Text = "---"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Location = New System.Drawing.Point(472, 26)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(16, 15)
        Me.Label120.TabIndex = 59
        Me.Label120.Text = "Ω"
        '
        'btn41
        '
        Me.btn41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn41.ForeColor = System.Drawing.Color.Black
        Me.btn41.Location = New System.Drawing.Point(564, 21)
        Me.btn41.Name = "btn41"
        Me.btn41.Size = New System.Drawing.Size(69, 27)
        Me.btn41.TabIndex = 58
        Me.btn41.Text = "设置"
        Me.btn41.UseVisualStyleBackColor = True
        '
        'numUpDown41
        '
        Me.numUpDown41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown41.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown41.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown41.Name = "numUpDown41"
        Me.numUpDown41.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown41.TabIndex = 57
        Me.numUpDown41.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(10, 224)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(49, 14)
        Me.Label121.TabIndex = 51
        Me.Label121.Text = "NTC-40"
        '
        'lb40
        '
        Me.lb40.AutoSize = True
        Me.lb40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb40.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb40.Location = New System.Drawing.Point(176, 224)
        Me.lb40.Name = "lb40"
        Me.lb40.Size = New System.Drawing.Size(31, 14)
        Me.lb40.TabIndex = 50
        Me.lb40.Text = "---"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Location = New System.Drawing.Point(144, 223)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(16, 15)
        Me.Label123.TabIndex = 54
        Me.Label123.Text = "Ω"
        '
        'btn40
        '
        Me.btn40.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn40.ForeColor = System.Drawing.Color.Black
        Me.btn40.Location = New System.Drawing.Point(236, 218)
        Me.btn40.Name = "btn40"
        Me.btn40.Size = New System.Drawing.Size(69, 27)
        Me.btn40.TabIndex = 53
        Me.btn40.Text = "设置"
        Me.btn40.UseVisualStyleBackColor = True
        '
        'numUpDown40
        '
        Me.numUpDown40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown40.Location = New System.Drawing.Point(64, 220)
        Me.numUpDown40.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown40.Name = "numUpDown40"
        Me.numUpDown40.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown40.TabIndex = 52
        Me.numUpDown40.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(10, 196)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(49, 14)
        Me.Label124.TabIndex = 46
        Me.Label124.Text = "NTC-39"
        '
        'lb39
        '
        Me.lb39.AutoSize = True
        Me.lb39.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb39.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb39.Location = New System.Drawing.Point(176, 196)
        Me.lb39.Name = "lb39"
        Me.lb39.Size = New System.Drawing.Size(31, 14)
        Me.lb39.TabIndex = 45
        Me.lb39.Text = "---"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Location = New System.Drawing.Point(144, 195)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(16, 15)
        Me.Label126.TabIndex = 49
    End Sub

End Class
