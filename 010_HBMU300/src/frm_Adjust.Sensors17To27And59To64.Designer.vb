Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label64.Location = New System.Drawing.Point(338, 83)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(49, 14)
        Me.Label64.TabIndex = 66
        Me.Label64.Text = "NTC-27"
        Me.lb27.AutoSize = True
        Me.lb27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb27.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb27.Location = New System.Drawing.Point(504, 83)
        Me.lb27.Name = "lb27"
        Me.lb27.Size = New System.Drawing.Size(31, 14)
        Me.lb27.TabIndex = 65
        Me.lb27.Text = "---"
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(472, 82)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(16, 15)
        Me.Label66.TabIndex = 69
        Me.Label66.Text = "Ω"
        Me.btn27.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn27.ForeColor = System.Drawing.Color.Black
        Me.btn27.Location = New System.Drawing.Point(564, 77)
        Me.btn27.Name = "btn27"
        Me.btn27.Size = New System.Drawing.Size(69, 27)
        Me.btn27.TabIndex = 68
        Me.btn27.Text = "设置"
        Me.btn27.UseVisualStyleBackColor = True
        Me.numUpDown27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown27.Location = New System.Drawing.Point(392, 79)
        Me.numUpDown27.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown27.Name = "numUpDown27"
        Me.numUpDown27.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown27.TabIndex = 67
        Me.numUpDown27.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(338, 55)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(49, 14)
        Me.Label67.TabIndex = 61
        Me.Label67.Text = "NTC-26"
        Me.lb26.AutoSize = True
        Me.lb26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb26.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb26.Location = New System.Drawing.Point(504, 55)
        Me.lb26.Name = "lb26"
        Me.lb26.Size = New System.Drawing.Size(31, 14)
        Me.lb26.TabIndex = 60
        Me.lb26.Text = "---"
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(472, 54)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(16, 15)
        Me.Label69.TabIndex = 64
        Me.Label69.Text = "Ω"
        Me.btn26.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn26.ForeColor = System.Drawing.Color.Black
        Me.btn26.Location = New System.Drawing.Point(564, 49)
        Me.btn26.Name = "btn26"
        Me.btn26.Size = New System.Drawing.Size(69, 27)
        Me.btn26.TabIndex = 63
        Me.btn26.Text = "设置"
        Me.btn26.UseVisualStyleBackColor = True
        Me.numUpDown26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown26.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown26.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown26.Name = "numUpDown26"
        Me.numUpDown26.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown26.TabIndex = 62
        Me.numUpDown26.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(338, 27)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(49, 14)
        Me.Label70.TabIndex = 56
        Me.Label70.Text = "NTC-25"
        Me.lb25.AutoSize = True
        Me.lb25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb25.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb25.Location = New System.Drawing.Point(504, 27)
        Me.lb25.Name = "lb25"
        Me.lb25.Size = New System.Drawing.Size(31, 14)
        Me.lb25.TabIndex = 55
        Me.lb25.Text = "---"
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(472, 26)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(16, 15)
        Me.Label72.TabIndex = 59
        Me.Label72.Text = "Ω"
        Me.btn25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn25.ForeColor = System.Drawing.Color.Black
        Me.btn25.Location = New System.Drawing.Point(564, 21)
        Me.btn25.Name = "btn25"
        Me.btn25.Size = New System.Drawing.Size(69, 27)
        Me.btn25.TabIndex = 58
        Me.btn25.Text = "设置"
        Me.btn25.UseVisualStyleBackColor = True
        Me.numUpDown25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown25.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown25.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown25.Name = "numUpDown25"
        Me.numUpDown25.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown25.TabIndex = 57
        Me.numUpDown25.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(10, 224)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(49, 14)
        Me.Label73.TabIndex = 51
        Me.Label73.Text = "NTC-24"
        Me.lb24.AutoSize = True
        Me.lb24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb24.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb24.Location = New System.Drawing.Point(176, 224)
        Me.lb24.Name = "lb24"
        Me.lb24.Size = New System.Drawing.Size(31, 14)
        Me.lb24.TabIndex = 50
        Me.lb24.Text = "---"
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(144, 223)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(16, 15)
        Me.Label75.TabIndex = 54
        Me.Label75.Text = "Ω"
        Me.btn24.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn24.ForeColor = System.Drawing.Color.Black
        Me.btn24.Location = New System.Drawing.Point(236, 218)
        Me.btn24.Name = "btn24"
        Me.btn24.Size = New System.Drawing.Size(69, 27)
        Me.btn24.TabIndex = 53
        Me.btn24.Text = "设置"
        Me.btn24.UseVisualStyleBackColor = True
        Me.numUpDown24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown24.Location = New System.Drawing.Point(64, 220)
        Me.numUpDown24.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown24.Name = "numUpDown24"
        Me.numUpDown24.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown24.TabIndex = 52
        Me.numUpDown24.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(10, 196)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 14)
        Me.Label76.TabIndex = 46
        Me.Label76.Text = "NTC-23"
        Me.lb23.AutoSize = True
        Me.lb23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb23.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb23.Location = New System.Drawing.Point(176, 196)
        Me.lb23.Name = "lb23"
        Me.lb23.Size = New System.Drawing.Size(31, 14)
        Me.lb23.TabIndex = 45
        Me.lb23.Text = "---"
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(144, 195)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(16, 15)
        Me.Label78.TabIndex = 49
        Me.Label78.Text = "Ω"
        Me.btn23.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn23.ForeColor = System.Drawing.Color.Black
        Me.btn23.Location = New System.Drawing.Point(236, 190)
        Me.btn23.Name = "btn23"
        Me.btn23.Size = New System.Drawing.Size(69, 27)
        Me.btn23.TabIndex = 48
        Me.btn23.Text = "设置"
        Me.btn23.UseVisualStyleBackColor = True
        Me.numUpDown23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown23.Location = New System.Drawing.Point(64, 192)
        Me.numUpDown23.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown23.Name = "numUpDown23"
        Me.numUpDown23.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown23.TabIndex = 47
        Me.numUpDown23.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(10, 168)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(49, 14)
        Me.Label79.TabIndex = 41
        Me.Label79.Text = "NTC-22"
        Me.lb22.AutoSize = True
        Me.lb22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb22.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb22.Location = New System.Drawing.Point(176, 168)
        Me.lb22.Name = "lb22"
        Me.lb22.Size = New System.Drawing.Size(31, 14)
        Me.lb22.TabIndex = 40
        Me.lb22.Text = "---"
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(144, 167)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(16, 15)
        Me.Label81.TabIndex = 44
        Me.Label81.Text = "Ω"
        Me.btn22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn22.ForeColor = System.Drawing.Color.Black
        Me.btn22.Location = New System.Drawing.Point(236, 162)
        Me.btn22.Name = "btn22"
        Me.btn22.Size = New System.Drawing.Size(69, 27)
        Me.btn22.TabIndex = 43
        Me.btn22.Text = "设置"
        Me.btn22.UseVisualStyleBackColor = True
        Me.numUpDown22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown22.Location = New System.Drawing.Point(64, 164)
        Me.numUpDown22.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown22.Name = "numUpDown22"
        Me.numUpDown22.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown22.TabIndex = 42
        Me.numUpDown22.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(10, 140)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(49, 14)
        Me.Label82.TabIndex = 36
        Me.Label82.Text = "NTC-21"
        Me.lb21.AutoSize = True
        Me.lb21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb21.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb21.Location = New System.Drawing.Point(176, 140)
        Me.lb21.Name = "lb21"
        Me.lb21.Size = New System.Drawing.Size(31, 14)
        Me.lb21.TabIndex = 35
        Me.lb21.Text = "---"
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Location = New System.Drawing.Point(144, 139)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 15)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = "Ω"
        Me.btn21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn21.ForeColor = System.Drawing.Color.Black
        Me.btn21.Location = New System.Drawing.Point(236, 134)
        Me.btn21.Name = "btn21"
        Me.btn21.Size = New System.Drawing.Size(69, 27)
        Me.btn21.TabIndex = 38
        Me.btn21.Text = "设置"
        Me.btn21.UseVisualStyleBackColor = True
        Me.numUpDown21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown21.Location = New System.Drawing.Point(64, 136)
        Me.numUpDown21.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown21.Name = "numUpDown21"
        Me.numUpDown21.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown21.TabIndex = 37
        Me.numUpDown21.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(10, 112)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(49, 14)
        Me.Label85.TabIndex = 31
        Me.Label85.Text = "NTC-20"
        Me.lb20.AutoSize = True
        Me.lb20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb20.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb20.Location = New System.Drawing.Point(176, 112)
        Me.lb20.Name = "lb20"
        Me.lb20.Size = New System.Drawing.Size(31, 14)
        Me.lb20.TabIndex = 30
        Me.lb20.Text = "---"
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Location = New System.Drawing.Point(144, 111)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(16, 15)
        Me.Label87.TabIndex = 34
        Me.Label87.Text = "Ω"
        Me.btn20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn20.ForeColor = System.Drawing.Color.Black
        Me.btn20.Location = New System.Drawing.Point(236, 106)
        Me.btn20.Name = "btn20"
        Me.btn20.Size = New System.Drawing.Size(69, 27)
        Me.btn20.TabIndex = 33
        Me.btn20.Text = "设置"
        Me.btn20.UseVisualStyleBackColor = True
        Me.numUpDown20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown20.Location = New System.Drawing.Point(64, 108)
        Me.numUpDown20.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown20.Name = "numUpDown20"
        Me.numUpDown20.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown20.TabIndex = 32
        Me.numUpDown20.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(10, 84)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(49, 14)
        Me.Label88.TabIndex = 26
        Me.Label88.Text = "NTC-19"
        Me.lb19.AutoSize = True
        Me.lb19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb19.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb19.Location = New System.Drawing.Point(176, 84)
        Me.lb19.Name = "lb19"
        Me.lb19.Size = New System.Drawing.Size(31, 14)
        Me.lb19.TabIndex = 25
        Me.lb19.Text = "---"
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(144, 83)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(16, 15)
        Me.Label90.TabIndex = 29
        Me.Label90.Text = "Ω"
        Me.btn19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn19.ForeColor = System.Drawing.Color.Black
        Me.btn19.Location = New System.Drawing.Point(236, 78)
        Me.btn19.Name = "btn19"
        Me.btn19.Size = New System.Drawing.Size(69, 27)
        Me.btn19.TabIndex = 28
        Me.btn19.Text = "设置"
        Me.btn19.UseVisualStyleBackColor = True
        Me.numUpDown19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown19.Location = New System.Drawing.Point(64, 80)
        Me.numUpDown19.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown19.Name = "numUpDown19"
        Me.numUpDown19.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown19.TabIndex = 27
        Me.numUpDown19.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(10, 56)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(49, 14)
        Me.Label91.TabIndex = 21
        Me.Label91.Text = "NTC-18"
        Me.lb18.AutoSize = True
        Me.lb18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb18.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb18.Location = New System.Drawing.Point(176, 56)
        Me.lb18.Name = "lb18"
        Me.lb18.Size = New System.Drawing.Size(31, 14)
        Me.lb18.TabIndex = 20
        Me.lb18.Text = "---"
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(144, 55)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(16, 15)
        Me.Label93.TabIndex = 24
        Me.Label93.Text = "Ω"
        Me.btn18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn18.ForeColor = System.Drawing.Color.Black
        Me.btn18.Location = New System.Drawing.Point(236, 50)
        Me.btn18.Name = "btn18"
        Me.btn18.Size = New System.Drawing.Size(69, 27)
        Me.btn18.TabIndex = 23
        Me.btn18.Text = "设置"
        Me.btn18.UseVisualStyleBackColor = True
        Me.numUpDown18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown18.Location = New System.Drawing.Point(64, 52)
        Me.numUpDown18.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown18.Name = "numUpDown18"
        Me.numUpDown18.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown18.TabIndex = 22
        Me.numUpDown18.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(10, 28)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(49, 14)
        Me.Label94.TabIndex = 16
        Me.Label94.Text = "NTC-17"
        Me.lb17.AutoSize = True
        Me.lb17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb17.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb17.Location = New System.Drawing.Point(176, 28)
        Me.lb17.Name = "lb17"
        Me.lb17.Size = New System.Drawing.Size(31, 14)
        Me.lb17.TabIndex = 15
        Me.lb17.Text = "---"
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(144, 27)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(16, 15)
        Me.Label96.TabIndex = 19
        Me.Label96.Text = "Ω"
        Me.btn17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn17.ForeColor = System.Drawing.Color.Black
        Me.btn17.Location = New System.Drawing.Point(236, 22)
        Me.btn17.Name = "btn17"
        Me.btn17.Size = New System.Drawing.Size(69, 27)
        Me.btn17.TabIndex = 18
        Me.btn17.Text = "设置"
        Me.btn17.UseVisualStyleBackColor = True
        Me.numUpDown17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown17.Location = New System.Drawing.Point(64, 24)
        Me.numUpDown17.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown17.Name = "numUpDown17"
        Me.numUpDown17.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown17.TabIndex = 17
        Me.numUpDown17.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Button72.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button72.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button72.Location = New System.Drawing.Point(516, 248)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(92, 28)
        Me.Button72.TabIndex = 4
        Me.Button72.Text = "一键设置"
        Me.Button72.UseVisualStyleBackColor = False
        Me.Button71.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Button71.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button71.Location = New System.Drawing.Point(405, 248)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(92, 28)
        Me.Button71.TabIndex = 3
        Me.Button71.Text = "恢复默认"
        Me.Button71.UseVisualStyleBackColor = False
        Me.GroupBox5.Controls.Add(Me.Label145)
        Me.GroupBox5.Controls.Add(Me.lb64)
        Me.GroupBox5.Controls.Add(Me.Label147)
        Me.GroupBox5.Controls.Add(Me.btn64)
        Me.GroupBox5.Controls.Add(Me.numUpDown64)
        Me.GroupBox5.Controls.Add(Me.Label148)
        Me.GroupBox5.Controls.Add(Me.lb63)
        Me.GroupBox5.Controls.Add(Me.Label150)
        Me.GroupBox5.Controls.Add(Me.btn63)
        Me.GroupBox5.Controls.Add(Me.numUpDown63)
        Me.GroupBox5.Controls.Add(Me.Label151)
        Me.GroupBox5.Controls.Add(Me.lb62)
        Me.GroupBox5.Controls.Add(Me.Label153)
        Me.GroupBox5.Controls.Add(Me.btn62)
        Me.GroupBox5.Controls.Add(Me.numUpDown62)
        Me.GroupBox5.Controls.Add(Me.Label154)
        Me.GroupBox5.Controls.Add(Me.lb61)
        Me.GroupBox5.Controls.Add(Me.Label156)
        Me.GroupBox5.Controls.Add(Me.btn61)
        Me.GroupBox5.Controls.Add(Me.numUpDown61)
        Me.GroupBox5.Controls.Add(Me.Label157)
        Me.GroupBox5.Controls.Add(Me.lb60)
        Me.GroupBox5.Controls.Add(Me.Label159)
        Me.GroupBox5.Controls.Add(Me.btn60)
        Me.GroupBox5.Controls.Add(Me.numUpDown60)
        Me.GroupBox5.Controls.Add(Me.Label160)
        Me.GroupBox5.Controls.Add(Me.lb59)
        Me.GroupBox5.Controls.Add(Me.Label162)
        Me.GroupBox5.Controls.Add(Me.btn59)
        Me.GroupBox5.Controls.Add(Me.numUpDown59)
        Me.GroupBox5.Controls.Add(Me.Label163)
        Me.GroupBox5.Controls.Add(Me.lb58)
        Me.GroupBox5.Controls.Add(Me.Label165)
        Me.GroupBox5.Controls.Add(Me.btn58)
        Me.GroupBox5.Controls.Add(Me.numUpDown58)
        Me.GroupBox5.Controls.Add(Me.Label166)
        Me.GroupBox5.Controls.Add(Me.lb57)
        Me.GroupBox5.Controls.Add(Me.Label168)
        Me.GroupBox5.Controls.Add(Me.btn57)
        Me.GroupBox5.Controls.Add(Me.numUpDown57)
        Me.GroupBox5.Controls.Add(Me.Label169)
        Me.GroupBox5.Controls.Add(Me.lb56)
        Me.GroupBox5.Controls.Add(Me.Label171)
        Me.GroupBox5.Controls.Add(Me.btn56)
        Me.GroupBox5.Controls.Add(Me.numUpDown56)
        Me.GroupBox5.Controls.Add(Me.Label172)
        Me.GroupBox5.Controls.Add(Me.lb55)
        Me.GroupBox5.Controls.Add(Me.Label174)
        Me.GroupBox5.Controls.Add(Me.btn55)
        Me.GroupBox5.Controls.Add(Me.numUpDown55)
        Me.GroupBox5.Controls.Add(Me.Label175)
        Me.GroupBox5.Controls.Add(Me.lb54)
        Me.GroupBox5.Controls.Add(Me.Label177)
        Me.GroupBox5.Controls.Add(Me.btn54)
        Me.GroupBox5.Controls.Add(Me.numUpDown54)
        Me.GroupBox5.Controls.Add(Me.Label178)
        Me.GroupBox5.Controls.Add(Me.lb53)
        Me.GroupBox5.Controls.Add(Me.Label180)
        Me.GroupBox5.Controls.Add(Me.btn53)
        Me.GroupBox5.Controls.Add(Me.numUpDown53)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Controls.Add(Me.lb52)
        Me.GroupBox5.Controls.Add(Me.Label183)
        Me.GroupBox5.Controls.Add(Me.btn52)
        Me.GroupBox5.Controls.Add(Me.numUpDown52)
        Me.GroupBox5.Controls.Add(Me.Label184)
        Me.GroupBox5.Controls.Add(Me.lb51)
        Me.GroupBox5.Controls.Add(Me.Label186)
        Me.GroupBox5.Controls.Add(Me.btn51)
        Me.GroupBox5.Controls.Add(Me.numUpDown51)
        Me.GroupBox5.Controls.Add(Me.Label187)
        Me.GroupBox5.Controls.Add(Me.lb50)
        Me.GroupBox5.Controls.Add(Me.Label189)
        Me.GroupBox5.Controls.Add(Me.btn50)
        Me.GroupBox5.Controls.Add(Me.numUpDown50)
        Me.GroupBox5.Controls.Add(Me.Label190)
        Me.GroupBox5.Controls.Add(Me.lb49)
        Me.GroupBox5.Controls.Add(Me.Label192)
        Me.GroupBox5.Controls.Add(Me.btn49)
        Me.GroupBox5.Controls.Add(Me.numUpDown49)
        Me.GroupBox5.Controls.Add(Me.Button78)
        Me.GroupBox5.Controls.Add(Me.Button77)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(667, 295)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(643, 286)
        Me.GroupBox5.TabIndex = 98
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "温度传感器49-64"
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(338, 223)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(49, 14)
        Me.Label145.TabIndex = 91
        Me.Label145.Text = "NTC-64"
        Me.lb64.AutoSize = True
        Me.lb64.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb64.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb64.Location = New System.Drawing.Point(504, 223)
        Me.lb64.Name = "lb64"
        Me.lb64.Size = New System.Drawing.Size(31, 14)
        Me.lb64.TabIndex = 90
        Me.lb64.Text = "---"
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label147.Location = New System.Drawing.Point(472, 222)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(16, 15)
        Me.Label147.TabIndex = 94
        Me.Label147.Text = "Ω"
        Me.btn64.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn64.ForeColor = System.Drawing.Color.Black
        Me.btn64.Location = New System.Drawing.Point(564, 217)
        Me.btn64.Name = "btn64"
        Me.btn64.Size = New System.Drawing.Size(69, 27)
        Me.btn64.TabIndex = 93
        Me.btn64.Text = "设置"
        Me.btn64.UseVisualStyleBackColor = True
        Me.numUpDown64.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown64.Location = New System.Drawing.Point(392, 219)
        Me.numUpDown64.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown64.Name = "numUpDown64"
        Me.numUpDown64.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown64.TabIndex = 92
        Me.numUpDown64.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(338, 195)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(49, 14)
        Me.Label148.TabIndex = 86
        Me.Label148.Text = "NTC-63"
        Me.lb63.AutoSize = True
        Me.lb63.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb63.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb63.Location = New System.Drawing.Point(504, 195)
        Me.lb63.Name = "lb63"
        Me.lb63.Size = New System.Drawing.Size(31, 14)
        Me.lb63.TabIndex = 85
        Me.lb63.Text = "---"
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label150.Location = New System.Drawing.Point(472, 194)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(16, 15)
        Me.Label150.TabIndex = 89
        Me.Label150.Text = "Ω"
        Me.btn63.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn63.ForeColor = System.Drawing.Color.Black
        Me.btn63.Location = New System.Drawing.Point(564, 189)
        Me.btn63.Name = "btn63"
        Me.btn63.Size = New System.Drawing.Size(69, 27)
        Me.btn63.TabIndex = 88
        Me.btn63.Text = "设置"
        Me.btn63.UseVisualStyleBackColor = True
        Me.numUpDown63.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown63.Location = New System.Drawing.Point(392, 191)
        Me.numUpDown63.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown63.Name = "numUpDown63"
        Me.numUpDown63.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown63.TabIndex = 87
        Me.numUpDown63.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(338, 167)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(49, 14)
        Me.Label151.TabIndex = 81
        Me.Label151.Text = "NTC-62"
        Me.lb62.AutoSize = True
        Me.lb62.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb62.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb62.Location = New System.Drawing.Point(504, 167)
        Me.lb62.Name = "lb62"
        Me.lb62.Size = New System.Drawing.Size(31, 14)
        Me.lb62.TabIndex = 80
        Me.lb62.Text = "---"
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label153.Location = New System.Drawing.Point(472, 166)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(16, 15)
        Me.Label153.TabIndex = 84
        Me.Label153.Text = "Ω"
        Me.btn62.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn62.ForeColor = System.Drawing.Color.Black
        Me.btn62.Location = New System.Drawing.Point(564, 161)
        Me.btn62.Name = "btn62"
        Me.btn62.Size = New System.Drawing.Size(69, 27)
        Me.btn62.TabIndex = 83
        Me.btn62.Text = "设置"
        Me.btn62.UseVisualStyleBackColor = True
        Me.numUpDown62.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown62.Location = New System.Drawing.Point(392, 163)
        Me.numUpDown62.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown62.Name = "numUpDown62"
        Me.numUpDown62.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown62.TabIndex = 82
        Me.numUpDown62.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(338, 139)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(49, 14)
        Me.Label154.TabIndex = 76
        Me.Label154.Text = "NTC-61"
        Me.lb61.AutoSize = True
        Me.lb61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb61.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb61.Location = New System.Drawing.Point(504, 139)
        Me.lb61.Name = "lb61"
        Me.lb61.Size = New System.Drawing.Size(31, 14)
        Me.lb61.TabIndex = 75
        Me.lb61.Text = "---"
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label156.Location = New System.Drawing.Point(472, 138)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(16, 15)
        Me.Label156.TabIndex = 79
        Me.Label156.Text = "Ω"
        Me.btn61.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn61.ForeColor = System.Drawing.Color.Black
        Me.btn61.Location = New System.Drawing.Point(564, 133)
        Me.btn61.Name = "btn61"
        Me.btn61.Size = New System.Drawing.Size(69, 27)
        Me.btn61.TabIndex = 78
        Me.btn61.Text = "设置"
        Me.btn61.UseVisualStyleBackColor = True
        Me.numUpDown61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown61.Location = New System.Drawing.Point(392, 135)
        Me.numUpDown61.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown61.Name = "numUpDown61"
        Me.numUpDown61.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown61.TabIndex = 77
        Me.numUpDown61.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(338, 111)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(49, 14)
        Me.Label157.TabIndex = 71
        Me.Label157.Text = "NTC-60"
        Me.lb60.AutoSize = True
        Me.lb60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb60.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb60.Location = New System.Drawing.Point(504, 111)
        Me.lb60.Name = "lb60"
        Me.lb60.Size = New System.Drawing.Size(31, 14)
        Me.lb60.TabIndex = 70
        Me.lb60.Text = "---"
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label159.Location = New System.Drawing.Point(472, 110)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(16, 15)
        Me.Label159.TabIndex = 74
        Me.Label159.Text = "Ω"
        Me.btn60.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn60.ForeColor = System.Drawing.Color.Black
        Me.btn60.Location = New System.Drawing.Point(564, 105)
        Me.btn60.Name = "btn60"
        Me.btn60.Size = New System.Drawing.Size(69, 27)
        Me.btn60.TabIndex = 73
        Me.btn60.Text = "设置"
        Me.btn60.UseVisualStyleBackColor = True
        Me.numUpDown60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown60.Location = New System.Drawing.Point(392, 107)
        Me.numUpDown60.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown60.Name = "numUpDown60"
        Me.numUpDown60.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown60.TabIndex = 72
        Me.numUpDown60.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(338, 83)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(49, 14)
        Me.Label160.TabIndex = 66
        Me.Label160.Text = "NTC-59"
        Me.lb59.AutoSize = True
        Me.lb59.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb59.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb59.Location = New System.Drawing.Point(504, 83)
        Me.lb59.Name = "lb59"
        Me.lb59.Size = New System.Drawing.Size(31, 14)
        Me.lb59.TabIndex = 65
        Me.lb59.Text = "---"
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label162.Location = New System.Drawing.Point(472, 82)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(16, 15)
        Me.Label162.TabIndex = 69
        Me.Label162.Text = "Ω"
        Me.btn59.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn59.ForeColor = System.Drawing.Color.Black
        Me.btn59.Location = New System.Drawing.Point(564, 77)
        Me.btn59.Name = "btn59"
        Me.btn59.Size = New System.Drawing.Size(69, 27)
        Me.btn59.TabIndex = 68
        Me.btn59.Text = "设置"
        Me.btn59.UseVisualStyleBackColor = True
        Me.numUpDown59.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
    End Sub

End Class
