Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    '注意: 以下的过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label126.Text = "Ω"
        'btn39
        Me.btn39.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn39.ForeColor = System.Drawing.Color.Black
        Me.btn39.Location = New System.Drawing.Point(236, 190)
        Me.btn39.Name = "btn39"
        Me.btn39.Size = New System.Drawing.Size(69, 27)
        Me.btn39.TabIndex = 48
        Me.btn39.Text = "设置"
        Me.btn39.UseVisualStyleBackColor = True
        'numUpDown39
        Me.numUpDown39.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown39.Location = New System.Drawing.Point(64, 192)
        Me.numUpDown39.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown39.Name = "numUpDown39"
        Me.numUpDown39.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown39.TabIndex = 47
        Me.numUpDown39.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label127
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(10, 168)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(49, 14)
        Me.Label127.TabIndex = 41
        Me.Label127.Text = "NTC-38"
        'lb38
        Me.lb38.AutoSize = True
        Me.lb38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb38.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb38.Location = New System.Drawing.Point(176, 168)
        Me.lb38.Name = "lb38"
        Me.lb38.Size = New System.Drawing.Size(31, 14)
        Me.lb38.TabIndex = 40
        Me.lb38.Text = "---"
        'Label129
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Location = New System.Drawing.Point(144, 167)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(16, 15)
        Me.Label129.TabIndex = 44
        Me.Label129.Text = "Ω"
        'btn38
        Me.btn38.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn38.ForeColor = System.Drawing.Color.Black
        Me.btn38.Location = New System.Drawing.Point(236, 162)
        Me.btn38.Name = "btn38"
        Me.btn38.Size = New System.Drawing.Size(69, 27)
        Me.btn38.TabIndex = 43
        Me.btn38.Text = "设置"
        Me.btn38.UseVisualStyleBackColor = True
        'numUpDown38
        Me.numUpDown38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown38.Location = New System.Drawing.Point(64, 164)
        Me.numUpDown38.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown38.Name = "numUpDown38"
        Me.numUpDown38.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown38.TabIndex = 42
        Me.numUpDown38.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label130
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(10, 140)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(49, 14)
        Me.Label130.TabIndex = 36
        Me.Label130.Text = "NTC-37"
        'lb37
        Me.lb37.AutoSize = True
        Me.lb37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb37.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb37.Location = New System.Drawing.Point(176, 140)
        Me.lb37.Name = "lb37"
        Me.lb37.Size = New System.Drawing.Size(31, 14)
        Me.lb37.TabIndex = 35
        Me.lb37.Text = "---"
        'Label132
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Location = New System.Drawing.Point(144, 139)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(16, 15)
        Me.Label132.TabIndex = 39
        Me.Label132.Text = "Ω"
        'btn37
        Me.btn37.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn37.ForeColor = System.Drawing.Color.Black
        Me.btn37.Location = New System.Drawing.Point(236, 134)
        Me.btn37.Name = "btn37"
        Me.btn37.Size = New System.Drawing.Size(69, 27)
        Me.btn37.TabIndex = 38
        Me.btn37.Text = "设置"
        Me.btn37.UseVisualStyleBackColor = True
        'numUpDown37
        Me.numUpDown37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown37.Location = New System.Drawing.Point(64, 136)
        Me.numUpDown37.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown37.Name = "numUpDown37"
        Me.numUpDown37.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown37.TabIndex = 37
        Me.numUpDown37.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label133
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(10, 112)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(49, 14)
        Me.Label133.TabIndex = 31
        Me.Label133.Text = "NTC-36"
        'lb36
        Me.lb36.AutoSize = True
        Me.lb36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb36.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb36.Location = New System.Drawing.Point(176, 112)
        Me.lb36.Name = "lb36"
        Me.lb36.Size = New System.Drawing.Size(31, 14)
        Me.lb36.TabIndex = 30
        Me.lb36.Text = "---"
        'Label135
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Location = New System.Drawing.Point(144, 111)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(16, 15)
        Me.Label135.TabIndex = 34
        Me.Label135.Text = "Ω"
        'btn36
        Me.btn36.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn36.ForeColor = System.Drawing.Color.Black
        Me.btn36.Location = New System.Drawing.Point(236, 106)
        Me.btn36.Name = "btn36"
        Me.btn36.Size = New System.Drawing.Size(69, 27)
        Me.btn36.TabIndex = 33
        Me.btn36.Text = "设置"
        Me.btn36.UseVisualStyleBackColor = True
        'numUpDown36
        Me.numUpDown36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown36.Location = New System.Drawing.Point(64, 108)
        Me.numUpDown36.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown36.Name = "numUpDown36"
        Me.numUpDown36.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown36.TabIndex = 32
        Me.numUpDown36.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label136
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(10, 84)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(49, 14)
        Me.Label136.TabIndex = 26
        Me.Label136.Text = "NTC-35"
        'lb35
        Me.lb35.AutoSize = True
        Me.lb35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb35.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb35.Location = New System.Drawing.Point(176, 84)
        Me.lb35.Name = "lb35"
        Me.lb35.Size = New System.Drawing.Size(31, 14)
        Me.lb35.TabIndex = 25
        Me.lb35.Text = "---"
        'Label138
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.Location = New System.Drawing.Point(144, 83)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(16, 15)
        Me.Label138.TabIndex = 29
        Me.Label138.Text = "Ω"
        'btn35
        Me.btn35.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn35.ForeColor = System.Drawing.Color.Black
        Me.btn35.Location = New System.Drawing.Point(236, 78)
        Me.btn35.Name = "btn35"
        Me.btn35.Size = New System.Drawing.Size(69, 27)
        Me.btn35.TabIndex = 28
        Me.btn35.Text = "设置"
        Me.btn35.UseVisualStyleBackColor = True
        'numUpDown35
        Me.numUpDown35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown35.Location = New System.Drawing.Point(64, 80)
        Me.numUpDown35.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown35.Name = "numUpDown35"
        Me.numUpDown35.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown35.TabIndex = 27
        Me.numUpDown35.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label139
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(10, 56)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(49, 14)
        Me.Label139.TabIndex = 21
        Me.Label139.Text = "NTC-34"
        'lb34
        Me.lb34.AutoSize = True
        Me.lb34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb34.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb34.Location = New System.Drawing.Point(176, 56)
        Me.lb34.Name = "lb34"
        Me.lb34.Size = New System.Drawing.Size(31, 14)
        Me.lb34.TabIndex = 20
        Me.lb34.Text = "---"
        'Label141
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Location = New System.Drawing.Point(144, 55)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(16, 15)
        Me.Label141.TabIndex = 24
        Me.Label141.Text = "Ω"
        'btn34
        Me.btn34.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn34.ForeColor = System.Drawing.Color.Black
        Me.btn34.Location = New System.Drawing.Point(236, 50)
        Me.btn34.Name = "btn34"
        Me.btn34.Size = New System.Drawing.Size(69, 27)
        Me.btn34.TabIndex = 23
        Me.btn34.Text = "设置"
        Me.btn34.UseVisualStyleBackColor = True
        'numUpDown34
        Me.numUpDown34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown34.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown34.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown34.Name = "numUpDown34"
        Me.numUpDown34.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown34.TabIndex = 22
        Me.numUpDown34.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label142
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(10, 28)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(49, 14)
        Me.Label142.TabIndex = 16
        Me.Label142.Text = "NTC-33"
        'lb33
        Me.lb33.AutoSize = True
        Me.lb33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb33.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb33.Location = New System.Drawing.Point(176, 28)
        Me.lb33.Name = "lb33"
        Me.lb33.Size = New System.Drawing.Size(31, 14)
        Me.lb33.TabIndex = 15
        Me.lb33.Text = "---"
        'Label144
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label144.Location = New System.Drawing.Point(144, 27)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(16, 15)
        Me.Label144.TabIndex = 19
        Me.Label144.Text = "Ω"
        'btn33
        Me.btn33.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn33.ForeColor = System.Drawing.Color.Black
        Me.btn33.Location = New System.Drawing.Point(236, 22)
        Me.btn33.Name = "btn33"
        Me.btn33.Size = New System.Drawing.Size(69, 27)
        Me.btn33.TabIndex = 18
        Me.btn33.Text = "设置"
        Me.btn33.UseVisualStyleBackColor = True
        'numUpDown33
        Me.numUpDown33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown33.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown33.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown33.Name = "numUpDown33"
        Me.numUpDown33.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown33.TabIndex = 17
        Me.numUpDown33.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Button76
        Me.Button76.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button76.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button76.Location = New System.Drawing.Point(516, 248)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(92, 28)
        Me.Button76.TabIndex = 4
        Me.Button76.Text = "一键设置"
        Me.Button76.UseVisualStyleBackColor = False
        'Button75
        Me.Button75.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button75.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button75.Location = New System.Drawing.Point(405, 248)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(92, 28)
        Me.Button75.TabIndex = 3
        Me.Button75.Text = "恢复默认"
        Me.Button75.UseVisualStyleBackColor = False
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.Label193)
        Me.GroupBox6.Controls.Add(Me.lb68)
        Me.GroupBox6.Controls.Add(Me.Label195)
        Me.GroupBox6.Controls.Add(Me.btn68)
        Me.GroupBox6.Controls.Add(Me.numUpDown68)
        Me.GroupBox6.Controls.Add(Me.Label196)
        Me.GroupBox6.Controls.Add(Me.lb67)
        Me.GroupBox6.Controls.Add(Me.Label198)
        Me.GroupBox6.Controls.Add(Me.btn67)
        Me.GroupBox6.Controls.Add(Me.numUpDown67)
        Me.GroupBox6.Controls.Add(Me.Label217)
        Me.GroupBox6.Controls.Add(Me.lb66)
        Me.GroupBox6.Controls.Add(Me.Label219)
        Me.GroupBox6.Controls.Add(Me.btn66)
        Me.GroupBox6.Controls.Add(Me.numUpDown66)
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
        'Label193
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(338, 55)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(49, 14)
        Me.Label193.TabIndex = 91
        Me.Label193.Text = "NTC-68"
        'lb68
        Me.lb68.AutoSize = True
        Me.lb68.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb68.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb68.Location = New System.Drawing.Point(504, 55)
        Me.lb68.Name = "lb68"
        Me.lb68.Size = New System.Drawing.Size(31, 14)
        Me.lb68.TabIndex = 90
        Me.lb68.Text = "---"
        'Label195
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label195.Location = New System.Drawing.Point(472, 54)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(16, 15)
        Me.Label195.TabIndex = 94
        Me.Label195.Text = "Ω"
        'btn68
        Me.btn68.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn68.ForeColor = System.Drawing.Color.Black
        Me.btn68.Location = New System.Drawing.Point(564, 49)
        Me.btn68.Name = "btn68"
        Me.btn68.Size = New System.Drawing.Size(69, 27)
        Me.btn68.TabIndex = 93
        Me.btn68.Text = "设置"
        Me.btn68.UseVisualStyleBackColor = True
        'numUpDown68
        Me.numUpDown68.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown68.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown68.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown68.Name = "numUpDown68"
        Me.numUpDown68.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown68.TabIndex = 92
        Me.numUpDown68.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label196
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.Location = New System.Drawing.Point(338, 27)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(49, 14)
        Me.Label196.TabIndex = 86
        Me.Label196.Text = "NTC-67"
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
        'Label217
        Me.Label217.AutoSize = True
        Me.Label217.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label217.ForeColor = System.Drawing.Color.Black
        Me.Label217.Location = New System.Drawing.Point(10, 56)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(49, 14)
        Me.Label217.TabIndex = 51
        Me.Label217.Text = "NTC-66"
        'lb66
        Me.lb66.AutoSize = True
        Me.lb66.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb66.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb66.Location = New System.Drawing.Point(176, 56)
        Me.lb66.Name = "lb66"
        Me.lb66.Size = New System.Drawing.Size(31, 14)
        Me.lb66.TabIndex = 50
        Me.lb66.Text = "---"
        'Label219
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label219.Location = New System.Drawing.Point(144, 55)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(16, 15)
        Me.Label219.TabIndex = 54
        Me.Label219.Text = "Ω"
        'btn66
        Me.btn66.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn66.ForeColor = System.Drawing.Color.Black
        Me.btn66.Location = New System.Drawing.Point(236, 50)
        Me.btn66.Name = "btn66"
        Me.btn66.Size = New System.Drawing.Size(69, 27)
        Me.btn66.TabIndex = 53
        Me.btn66.Text = "设置"
        Me.btn66.UseVisualStyleBackColor = True
        'numUpDown66
        Me.numUpDown66.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown66.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown66.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown66.Name = "numUpDown66"
        Me.numUpDown66.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown66.TabIndex = 52
        Me.numUpDown66.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        'Label220
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.Black
        Me.Label220.Location = New System.Drawing.Point(10, 28)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(49, 14)
        Me.Label220.TabIndex = 46
        Me.Label220.Text = "NTC-65"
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
        Me.GroupBox3.Location = New System.Drawing.Point(667, 3)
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
    End Sub

End Class
