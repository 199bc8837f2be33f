Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'numUpDown59
        '
        Me.numUpDown59.Location = New System.Drawing.Point(392, 79)
        Me.numUpDown59.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown59.Name = "numUpDown59"
        Me.numUpDown59.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown59.TabIndex = 67
        Me.numUpDown59.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(338, 55)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(49, 14)
        Me.Label163.TabIndex = 61
        Me.Label163.Text = "NTC-58"
        '
        'lb58
        '
        Me.lb58.AutoSize = True
        Me.lb58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb58.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb58.Location = New System.Drawing.Point(504, 55)
        Me.lb58.Name = "lb58"
        Me.lb58.Size = New System.Drawing.Size(31, 14)
        Me.lb58.TabIndex = 60
        Me.lb58.Text = "---"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Location = New System.Drawing.Point(472, 54)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(16, 15)
        Me.Label165.TabIndex = 64
        Me.Label165.Text = "Ω"
        '
        'btn58
        '
        Me.btn58.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn58.ForeColor = System.Drawing.Color.Black
        Me.btn58.Location = New System.Drawing.Point(564, 49)
        Me.btn58.Name = "btn58"
        Me.btn58.Size = New System.Drawing.Size(69, 27)
        Me.btn58.TabIndex = 63
        Me.btn58.Text = "设置"
        Me.btn58.UseVisualStyleBackColor = True
        '
        'numUpDown58
        '
        Me.numUpDown58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown58.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown58.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown58.Name = "numUpDown58"
        Me.numUpDown58.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown58.TabIndex = 62
        Me.numUpDown58.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(338, 27)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(49, 14)
        Me.Label166.TabIndex = 56
        Me.Label166.Text = "NTC-57"
        '
        'lb57
        '
        Me.lb57.AutoSize = True
        Me.lb57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb57.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb57.Location = New System.Drawing.Point(504, 27)
        Me.lb57.Name = "lb57"
        Me.lb57.Size = New System.Drawing.Size(31, 14)
        Me.lb57.TabIndex = 55
        Me.lb57.Text = "---"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Location = New System.Drawing.Point(472, 26)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(16, 15)
        Me.Label168.TabIndex = 59
        Me.Label168.Text = "Ω"
        '
        'btn57
        '
        Me.btn57.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn57.ForeColor = System.Drawing.Color.Black
        Me.btn57.Location = New System.Drawing.Point(564, 21)
        Me.btn57.Name = "btn57"
        Me.btn57.Size = New System.Drawing.Size(69, 27)
        Me.btn57.TabIndex = 58
        Me.btn57.Text = "设置"
        Me.btn57.UseVisualStyleBackColor = True
        '
        'numUpDown57
        '
        Me.numUpDown57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown57.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown57.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown57.Name = "numUpDown57"
        Me.numUpDown57.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown57.TabIndex = 57
        Me.numUpDown57.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(10, 224)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(49, 14)
        Me.Label169.TabIndex = 51
        Me.Label169.Text = "NTC-56"
        '
        'lb56
        '
        Me.lb56.AutoSize = True
        Me.lb56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb56.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb56.Location = New System.Drawing.Point(176, 224)
        Me.lb56.Name = "lb56"
        Me.lb56.Size = New System.Drawing.Size(31, 14)
        Me.lb56.TabIndex = 50
        Me.lb56.Text = "---"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.Location = New System.Drawing.Point(144, 223)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(16, 15)
        Me.Label171.TabIndex = 54
        Me.Label171.Text = "Ω"
        '
        'btn56
        '
        Me.btn56.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn56.ForeColor = System.Drawing.Color.Black
        Me.btn56.Location = New System.Drawing.Point(236, 218)
        Me.btn56.Name = "btn56"
        Me.btn56.Size = New System.Drawing.Size(69, 27)
        Me.btn56.TabIndex = 53
        Me.btn56.Text = "设置"
        Me.btn56.UseVisualStyleBackColor = True
        '
        'numUpDown56
        '
        Me.numUpDown56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown56.Location = New System.Drawing.Point(64, 220)
        Me.numUpDown56.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown56.Name = "numUpDown56"
        Me.numUpDown56.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown56.TabIndex = 52
        Me.numUpDown56.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.Location = New System.Drawing.Point(10, 196)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(49, 14)
        Me.Label172.TabIndex = 46
        Me.Label172.Text = "NTC-55"
        '
        'lb55
        '
        Me.lb55.AutoSize = True
        Me.lb55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb55.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb55.Location = New System.Drawing.Point(176, 196)
        Me.lb55.Name = "lb55"
        Me.lb55.Size = New System.Drawing.Size(31, 14)
        Me.lb55.TabIndex = 45
        Me.lb55.Text = "---"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label174.Location = New System.Drawing.Point(144, 195)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(16, 15)
        Me.Label174.TabIndex = 49
        Me.Label174.Text = "Ω"
        '
        'btn55
        '
        Me.btn55.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn55.ForeColor = System.Drawing.Color.Black
        Me.btn55.Location = New System.Drawing.Point(236, 190)
        Me.btn55.Name = "btn55"
        Me.btn55.Size = New System.Drawing.Size(69, 27)
        Me.btn55.TabIndex = 48
        Me.btn55.Text = "设置"
        Me.btn55.UseVisualStyleBackColor = True
        '
        'numUpDown55
        '
        Me.numUpDown55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown55.Location = New System.Drawing.Point(64, 192)
        Me.numUpDown55.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown55.Name = "numUpDown55"
        Me.numUpDown55.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown55.TabIndex = 47
        Me.numUpDown55.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Location = New System.Drawing.Point(10, 168)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(49, 14)
        Me.Label175.TabIndex = 41
        Me.Label175.Text = "NTC-54"
        '
        'lb54
        '
        Me.lb54.AutoSize = True
        Me.lb54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb54.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb54.Location = New System.Drawing.Point(176, 168)
        Me.lb54.Name = "lb54"
        Me.lb54.Size = New System.Drawing.Size(31, 14)
        Me.lb54.TabIndex = 40
        Me.lb54.Text = "---"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label177.Location = New System.Drawing.Point(144, 167)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(16, 15)
        Me.Label177.TabIndex = 44
        Me.Label177.Text = "Ω"
        '
        'btn54
        '
        Me.btn54.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn54.ForeColor = System.Drawing.Color.Black
        Me.btn54.Location = New System.Drawing.Point(236, 162)
        Me.btn54.Name = "btn54"
        Me.btn54.Size = New System.Drawing.Size(69, 27)
        Me.btn54.TabIndex = 43
        Me.btn54.Text = "设置"
        Me.btn54.UseVisualStyleBackColor = True
        '
        'numUpDown54
        '
        Me.numUpDown54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown54.Location = New System.Drawing.Point(64, 164)
        Me.numUpDown54.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown54.Name = "numUpDown54"
        Me.numUpDown54.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown54.TabIndex = 42
        Me.numUpDown54.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(10, 140)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(49, 14)
        Me.Label178.TabIndex = 36
        Me.Label178.Text = "NTC-53"
        '
        'lb53
        '
        Me.lb53.AutoSize = True
        Me.lb53.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb53.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb53.Location = New System.Drawing.Point(176, 140)
        Me.lb53.Name = "lb53"
        Me.lb53.Size = New System.Drawing.Size(31, 14)
        Me.lb53.TabIndex = 35
        Me.lb53.Text = "---"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label180.Location = New System.Drawing.Point(144, 139)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(16, 15)
        Me.Label180.TabIndex = 39
        Me.Label180.Text = "Ω"
        '
        'btn53
        '
        Me.btn53.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn53.ForeColor = System.Drawing.Color.Black
        Me.btn53.Location = New System.Drawing.Point(236, 134)
        Me.btn53.Name = "btn53"
        Me.btn53.Size = New System.Drawing.Size(69, 27)
        Me.btn53.TabIndex = 38
        Me.btn53.Text = "设置"
        Me.btn53.UseVisualStyleBackColor = True
        '
        'numUpDown53
        '
        Me.numUpDown53.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown53.Location = New System.Drawing.Point(64, 136)
        Me.numUpDown53.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown53.Name = "numUpDown53"
        Me.numUpDown53.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown53.TabIndex = 37
        Me.numUpDown53.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Location = New System.Drawing.Point(10, 112)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(49, 14)
        Me.Label181.TabIndex = 31
        Me.Label181.Text = "NTC-52"
        '
        'lb52
        '
        Me.lb52.AutoSize = True
        Me.lb52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb52.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb52.Location = New System.Drawing.Point(176, 112)
        Me.lb52.Name = "lb52"
        Me.lb52.Size = New System.Drawing.Size(31, 14)
        Me.lb52.TabIndex = 30
        Me.lb52.Text = "---"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.Location = New System.Drawing.Point(144, 111)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(16, 15)
        Me.Label183.TabIndex = 34
        Me.Label183.Text = "Ω"
        '
        'btn52
        '
        Me.btn52.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn52.ForeColor = System.Drawing.Color.Black
        Me.btn52.Location = New System.Drawing.Point(236, 106)
        Me.btn52.Name = "btn52"
        Me.btn52.Size = New System.Drawing.Size(69, 27)
        Me.btn52.TabIndex = 33
        Me.btn52.Text = "设置"
        Me.btn52.UseVisualStyleBackColor = True
        '
        'numUpDown52
        '
        Me.numUpDown52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown52.Location = New System.Drawing.Point(64, 108)
        Me.numUpDown52.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown52.Name = "numUpDown52"
        Me.numUpDown52.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown52.TabIndex = 32
        Me.numUpDown52.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(10, 84)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(49, 14)
        Me.Label184.TabIndex = 26
        Me.Label184.Text = "NTC-51"
        '
        'lb51
        '
        Me.lb51.AutoSize = True
        Me.lb51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb51.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb51.Location = New System.Drawing.Point(176, 84)
        Me.lb51.Name = "lb51"
        Me.lb51.Size = New System.Drawing.Size(31, 14)
        Me.lb51.TabIndex = 25
        Me.lb51.Text = "---"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label186.Location = New System.Drawing.Point(144, 83)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(16, 15)
        Me.Label186.TabIndex = 29
        Me.Label186.Text = "Ω"
        '
        'btn51
        '
        Me.btn51.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn51.ForeColor = System.Drawing.Color.Black
        Me.btn51.Location = New System.Drawing.Point(236, 78)
        Me.btn51.Name = "btn51"
        Me.btn51.Size = New System.Drawing.Size(69, 27)
        Me.btn51.TabIndex = 28
        Me.btn51.Text = "设置"
        Me.btn51.UseVisualStyleBackColor = True
        '
        'numUpDown51
        '
        Me.numUpDown51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown51.Location = New System.Drawing.Point(64, 80)
        Me.numUpDown51.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown51.Name = "numUpDown51"
        Me.numUpDown51.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown51.TabIndex = 27
        Me.numUpDown51.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(10, 56)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(49, 14)
        Me.Label187.TabIndex = 21
        Me.Label187.Text = "NTC-50"
        '
        'lb50
        '
        Me.lb50.AutoSize = True
        Me.lb50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb50.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb50.Location = New System.Drawing.Point(176, 56)
        Me.lb50.Name = "lb50"
        Me.lb50.Size = New System.Drawing.Size(31, 14)
        Me.lb50.TabIndex = 20
        Me.lb50.Text = "---"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label189.Location = New System.Drawing.Point(144, 55)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(16, 15)
        Me.Label189.TabIndex = 24
        Me.Label189.Text = "Ω"
        '
        'btn50
        '
        Me.btn50.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn50.ForeColor = System.Drawing.Color.Black
        Me.btn50.Location = New System.Drawing.Point(236, 50)
        Me.btn50.Name = "btn50"
        Me.btn50.Size = New System.Drawing.Size(69, 27)
        Me.btn50.TabIndex = 23
        Me.btn50.Text = "设置"
        Me.btn50.UseVisualStyleBackColor = True
        '
        'numUpDown50
        '
        Me.numUpDown50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown50.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown50.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown50.Name = "numUpDown50"
        Me.numUpDown50.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown50.TabIndex = 22
        Me.numUpDown50.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.Location = New System.Drawing.Point(10, 28)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(49, 14)
        Me.Label190.TabIndex = 16
        Me.Label190.Text = "NTC-49"
        '
        'lb49
        '
        Me.lb49.AutoSize = True
        Me.lb49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb49.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb49.Location = New System.Drawing.Point(176, 28)
        Me.lb49.Name = "lb49"
        Me.lb49.Size = New System.Drawing.Size(31, 14)
        Me.lb49.TabIndex = 15
        Me.lb49.Text = "---"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label192.Location = New System.Drawing.Point(144, 27)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(16, 15)
        Me.Label192.TabIndex = 19
        Me.Label192.Text = "Ω"
        '
        'btn49
        '
        Me.btn49.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn49.ForeColor = System.Drawing.Color.Black
        Me.btn49.Location = New System.Drawing.Point(236, 22)
        Me.btn49.Name = "btn49"
        Me.btn49.Size = New System.Drawing.Size(69, 27)
        Me.btn49.TabIndex = 18
        Me.btn49.Text = "设置"
        Me.btn49.UseVisualStyleBackColor = True
        '
        'numUpDown49
        '
        Me.numUpDown49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown49.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown49.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown49.Name = "numUpDown49"
        Me.numUpDown49.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown49.TabIndex = 17
        Me.numUpDown49.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Button78
        '
        Me.Button78.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button78.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button78.Location = New System.Drawing.Point(516, 248)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(92, 28)
        Me.Button78.TabIndex = 4
        Me.Button78.Text = "一键设置"
        Me.Button78.UseVisualStyleBackColor = False
        '
        'Button77
        '
        Me.Button77.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button77.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button77.Location = New System.Drawing.Point(405, 248)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(92, 28)
        Me.Button77.TabIndex = 3
        Me.Button77.Text = "恢复默认"
        Me.Button77.UseVisualStyleBackColor = False
        '
        'Button88
        '
        Me.Button88.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button88.Location = New System.Drawing.Point(1076, 737)
        Me.Button88.Margin = New System.Windows.Forms.Padding(30)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(237, 29)
        Me.Button88.TabIndex = 11
        Me.Button88.Text = "Restore default calibration"
        Me.Button88.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Button88)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1343, 772)
        Me.Panel1.TabIndex = 1
        '
        'frm_Adjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 796)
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
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.numUpDown48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numUpDown68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown65, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.numUpDown64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDown49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
