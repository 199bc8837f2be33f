Partial Class Frm_Power_880
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.label39 = New System.Windows.Forms.Label
        Me.label38 = New System.Windows.Forms.Label
        Me.label40 = New System.Windows.Forms.Label
        Me.label41 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl_Val5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.label37 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.label36 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.label35 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl_Txt6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lbl_Txt5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Lbl_Txt4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Lbl_Txt1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Lbl_Txt2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Lbl_Txt3 = New System.Windows.Forms.Label
        Me.label32 = New System.Windows.Forms.Label
        Me.label33 = New System.Windows.Forms.Label
        Me.label34 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(4, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(817, 545)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(2, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(801, 532)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "电参量显示"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label165)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label73)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label142)
        Me.GroupBox1.Controls.Add(Me.Label163)
        Me.GroupBox1.Controls.Add(Me.Label166)
        Me.GroupBox1.Controls.Add(Me.Label181)
        Me.GroupBox1.Controls.Add(Me.Label182)
        Me.GroupBox1.Controls.Add(Me.Label183)
        Me.GroupBox1.Controls.Add(Me.Label185)
        Me.GroupBox1.Controls.Add(Me.Label187)
        Me.GroupBox1.Controls.Add(Me.Label190)
        Me.GroupBox1.Controls.Add(Me.Label191)
        Me.GroupBox1.Controls.Add(Me.Label194)
        Me.GroupBox1.Controls.Add(Me.Label195)
        Me.GroupBox1.Controls.Add(Me.Label198)
        Me.GroupBox1.Controls.Add(Me.Label200)
        Me.GroupBox1.Controls.Add(Me.Label202)
        Me.GroupBox1.Controls.Add(Me.Label206)
        Me.GroupBox1.Controls.Add(Me.Label210)
        Me.GroupBox1.Controls.Add(Me.Label215)
        Me.GroupBox1.Controls.Add(Me.Label219)
        Me.GroupBox1.Controls.Add(Me.Label221)
        Me.GroupBox1.Controls.Add(Me.Label222)
        Me.GroupBox1.Controls.Add(Me.Label223)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(410, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 197)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "S2"
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(69, 27)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(1, 158)
        Me.Label165.TabIndex = 0
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Khaki
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(166, 138)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(70, 17)
        Me.Label65.TabIndex = 56
        Me.Label65.Text = "220"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Khaki
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(86, 138)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 17)
        Me.Label63.TabIndex = 53
        Me.Label63.Text = "220"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Khaki
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(246, 138)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(70, 17)
        Me.Label71.TabIndex = 52
        Me.Label71.Text = "0"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Khaki
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(86, 94)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 17)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "220"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Khaki
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(86, 164)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 17)
        Me.Label73.TabIndex = 40
        Me.Label73.Text = "500"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Khaki
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(246, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 17)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "220"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Khaki
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(166, 94)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 17)
        Me.Label59.TabIndex = 46
        Me.Label59.Text = "220"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Khaki
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(246, 94)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(70, 17)
        Me.Label61.TabIndex = 44
        Me.Label61.Text = "220.0"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Khaki
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(86, 51)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 17)
        Me.Label27.TabIndex = 50
        Me.Label27.Text = "220"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Khaki
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(166, 51)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 17)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = "220"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(368, 27)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(1, 158)
        Me.Label142.TabIndex = 0
        '
        'Label163
        '
        Me.Label163.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label163.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(14, 164)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(64, 17)
        Me.Label163.TabIndex = 39
        Me.Label163.Text = "F(Hz)"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(13, 27)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(1, 158)
        Me.Label166.TabIndex = 0
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label181.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label181.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(13, 184)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(356, 1)
        Me.Label181.TabIndex = 0
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label182.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(13, 158)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(356, 1)
        Me.Label182.TabIndex = 0
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label183.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(13, 114)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(356, 1)
        Me.Label183.TabIndex = 0
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label185.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(13, 70)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(356, 1)
        Me.Label185.TabIndex = 0
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label187.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(13, 26)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(356, 1)
        Me.Label187.TabIndex = 0
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label190.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(15, 93)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(64, 17)
        Me.Label190.TabIndex = 33
        Me.Label190.Text = "(V)"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label191.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(249, 73)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(64, 17)
        Me.Label191.TabIndex = 43
        Me.Label191.Text = "L3-1"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label194.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(14, 127)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(64, 17)
        Me.Label194.TabIndex = 33
        Me.Label194.Text = "相序"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label195.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(14, 73)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(64, 17)
        Me.Label195.TabIndex = 33
        Me.Label195.Text = "UL-L"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label198.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(169, 73)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(64, 17)
        Me.Label198.TabIndex = 42
        Me.Label198.Text = "L2-3"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label200.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(15, 50)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(64, 17)
        Me.Label200.TabIndex = 33
        Me.Label200.Text = "(V)"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label202.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(89, 73)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(64, 17)
        Me.Label202.TabIndex = 41
        Me.Label202.Text = "L1-2"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label206.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(14, 30)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(64, 17)
        Me.Label206.TabIndex = 33
        Me.Label206.Text = "UL-N"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label210.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label210.Location = New System.Drawing.Point(89, 117)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(64, 17)
        Me.Label210.TabIndex = 33
        Me.Label210.Text = "L1"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label215
        '
        Me.Label215.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label215.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label215.Location = New System.Drawing.Point(89, 30)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(64, 17)
        Me.Label215.TabIndex = 33
        Me.Label215.Text = "L1"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label219
        '
        Me.Label219.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label219.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label219.Location = New System.Drawing.Point(169, 117)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(64, 17)
        Me.Label219.TabIndex = 35
        Me.Label219.Text = "L2"
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label221
        '
        Me.Label221.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label221.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label221.Location = New System.Drawing.Point(169, 30)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(64, 17)
        Me.Label221.TabIndex = 35
        Me.Label221.Text = "L2"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label222
        '
        Me.Label222.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label222.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label222.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label222.Location = New System.Drawing.Point(249, 117)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(64, 17)
        Me.Label222.TabIndex = 37
        Me.Label222.Text = "L3"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label223
        '
        Me.Label223.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label223.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label223.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label223.Location = New System.Drawing.Point(249, 30)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(64, 17)
        Me.Label223.TabIndex = 37
        Me.Label223.Text = "L3"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label155)
        Me.GroupBox6.Controls.Add(Me.Label160)
        Me.GroupBox6.Controls.Add(Me.Label162)
        Me.GroupBox6.Controls.Add(Me.Label158)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.Label84)
        Me.GroupBox6.Controls.Add(Me.Label80)
        Me.GroupBox6.Controls.Add(Me.Label81)
        Me.GroupBox6.Controls.Add(Me.Label82)
        Me.GroupBox6.Controls.Add(Me.Label83)
        Me.GroupBox6.Controls.Add(Me.Label72)
        Me.GroupBox6.Controls.Add(Me.Label153)
        Me.GroupBox6.Controls.Add(Me.Label151)
        Me.GroupBox6.Controls.Add(Me.Label149)
        Me.GroupBox6.Controls.Add(Me.Label147)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Label76)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label175)
        Me.GroupBox6.Controls.Add(Me.Label173)
        Me.GroupBox6.Controls.Add(Me.Label179)
        Me.GroupBox6.Controls.Add(Me.Label177)
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.Label53)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label167)
        Me.GroupBox6.Controls.Add(Me.Label169)
        Me.GroupBox6.Controls.Add(Me.Label171)
        Me.GroupBox6.Controls.Add(Me.Label164)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.Label62)
        Me.GroupBox6.Controls.Add(Me.Label64)
        Me.GroupBox6.Controls.Add(Me.Label66)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(12, 236)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(385, 271)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "负载"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(280, 207)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 17)
        Me.Label25.TabIndex = 112
        Me.Label25.Text = "平均功率因数"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Khaki
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(84, 227)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(63, 17)
        Me.Label155.TabIndex = 104
        Me.Label155.Text = "380"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Khaki
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(220, 227)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(63, 17)
        Me.Label160.TabIndex = 108
        Me.Label160.Text = "220"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Khaki
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(289, 227)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(70, 17)
        Me.Label162.TabIndex = 106
        Me.Label162.Text = "380"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.Khaki
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(152, 227)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(63, 17)
        Me.Label158.TabIndex = 111
        Me.Label158.Text = "500"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label79.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(14, 218)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(64, 17)
        Me.Label79.TabIndex = 110
        Me.Label79.Text = "Pf"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(13, 247)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(356, 1)
        Me.Label84.TabIndex = 103
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(13, 204)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(356, 1)
        Me.Label80.TabIndex = 103
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label81.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(87, 207)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(57, 17)
        Me.Label81.TabIndex = 105
        Me.Label81.Text = "L1"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label82.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(155, 207)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(57, 17)
        Me.Label82.TabIndex = 107
        Me.Label82.Text = "L2"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label83.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(223, 207)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(57, 17)
        Me.Label83.TabIndex = 109
        Me.Label83.Text = "L3"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label72.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(288, 161)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(72, 17)
        Me.Label72.TabIndex = 102
        Me.Label72.Text = "总视在功率"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.Khaki
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label153.Location = New System.Drawing.Point(289, 184)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(70, 17)
        Me.Label153.TabIndex = 95
        Me.Label153.Text = "380"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Khaki
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(220, 184)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(63, 17)
        Me.Label151.TabIndex = 97
        Me.Label151.Text = "220"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Khaki
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(152, 184)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(63, 17)
        Me.Label149.TabIndex = 99
        Me.Label149.Text = "220"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Khaki
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(84, 184)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(63, 17)
        Me.Label147.TabIndex = 101
        Me.Label147.Text = "500"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(14, 174)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(64, 17)
        Me.Label74.TabIndex = 100
        Me.Label74.Text = "kVA"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(13, 160)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(356, 1)
        Me.Label75.TabIndex = 93
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label76.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(87, 161)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(57, 17)
        Me.Label76.TabIndex = 94
        Me.Label76.Text = "L1"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label77.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(155, 161)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(57, 17)
        Me.Label77.TabIndex = 96
        Me.Label77.Text = "L2"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label78.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(223, 161)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(57, 17)
        Me.Label78.TabIndex = 98
        Me.Label78.Text = "L3"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(288, 118)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(72, 17)
        Me.Label50.TabIndex = 92
        Me.Label50.Text = "总无功功率"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Khaki
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label175.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(152, 140)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(63, 17)
        Me.Label175.TabIndex = 88
        Me.Label175.Text = "220"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.Khaki
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label173.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(84, 140)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(63, 17)
        Me.Label173.TabIndex = 91
        Me.Label173.Text = "500"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Khaki
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(289, 140)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(70, 17)
        Me.Label179.TabIndex = 84
        Me.Label179.Text = "380"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.Khaki
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label177.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label177.Location = New System.Drawing.Point(220, 140)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(63, 17)
        Me.Label177.TabIndex = 86
        Me.Label177.Text = "380"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(14, 129)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 17)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "kvar"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label53.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(87, 118)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 17)
        Me.Label53.TabIndex = 85
        Me.Label53.Text = "L1"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label69.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(155, 118)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(57, 17)
        Me.Label69.TabIndex = 87
        Me.Label69.Text = "L2"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label70.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(223, 118)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(57, 17)
        Me.Label70.TabIndex = 89
        Me.Label70.Text = "L3"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(288, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 17)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "总有功功率"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Khaki
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(152, 94)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(63, 17)
        Me.Label167.TabIndex = 82
        Me.Label167.Text = "220"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Khaki
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label169.Location = New System.Drawing.Point(220, 94)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(63, 17)
        Me.Label169.TabIndex = 81
        Me.Label169.Text = "220"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.Khaki
        Me.Label171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label171.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label171.Location = New System.Drawing.Point(289, 94)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(70, 17)
        Me.Label171.TabIndex = 80
        Me.Label171.Text = "0"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Khaki
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(84, 94)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(63, 17)
        Me.Label164.TabIndex = 75
        Me.Label164.Text = "380"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(14, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 17)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "kW"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(87, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 17)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "L1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(155, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 17)
        Me.Label20.TabIndex = 77
        Me.Label20.Text = "L2"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(223, 74)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 17)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "L3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(14, 42)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(64, 17)
        Me.Label52.TabIndex = 52
        Me.Label52.Text = "I(A)"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(368, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(1, 220)
        Me.Label21.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(78, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(1, 220)
        Me.Label23.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(13, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(1, 220)
        Me.Label24.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(13, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(356, 1)
        Me.Label26.TabIndex = 0
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(13, 70)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(356, 1)
        Me.Label42.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(13, 26)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(356, 1)
        Me.Label44.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label56.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(87, 30)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(57, 17)
        Me.Label56.TabIndex = 33
        Me.Label56.Text = "L1"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(155, 30)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(57, 17)
        Me.Label58.TabIndex = 35
        Me.Label58.Text = "L2"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label68.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(292, 30)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(64, 17)
        Me.Label68.TabIndex = 37
        Me.Label68.Text = "N"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label68.Visible = False
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label62.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(223, 30)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(57, 17)
        Me.Label62.TabIndex = 37
        Me.Label62.Text = "L3"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Khaki
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(84, 51)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(63, 17)
        Me.Label64.TabIndex = 34
        Me.Label64.Text = "0"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Khaki
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(152, 51)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(63, 17)
        Me.Label66.TabIndex = 36
        Me.Label66.Text = "0"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Khaki
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(289, 51)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 17)
        Me.Label54.TabIndex = 38
        Me.Label54.Text = "0"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.Visible = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Khaki
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(220, 51)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(63, 17)
        Me.Label67.TabIndex = 38
        Me.Label67.Text = "0"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label140)
        Me.GroupBox4.Controls.Add(Me.Label174)
        Me.GroupBox4.Controls.Add(Me.Label124)
        Me.GroupBox4.Controls.Add(Me.Label126)
        Me.GroupBox4.Controls.Add(Me.Label128)
        Me.GroupBox4.Controls.Add(Me.Label104)
        Me.GroupBox4.Controls.Add(Me.Label103)
        Me.GroupBox4.Controls.Add(Me.Label130)
        Me.GroupBox4.Controls.Add(Me.Label102)
        Me.GroupBox4.Controls.Add(Me.Label131)
        Me.GroupBox4.Controls.Add(Me.Label133)
        Me.GroupBox4.Controls.Add(Me.Label134)
        Me.GroupBox4.Controls.Add(Me.Label135)
        Me.GroupBox4.Controls.Add(Me.Label136)
        Me.GroupBox4.Controls.Add(Me.Label137)
        Me.GroupBox4.Controls.Add(Me.Label138)
        Me.GroupBox4.Controls.Add(Me.Label106)
        Me.GroupBox4.Controls.Add(Me.Label105)
        Me.GroupBox4.Controls.Add(Me.Label146)
        Me.GroupBox4.Controls.Add(Me.Label108)
        Me.GroupBox4.Controls.Add(Me.Label148)
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.GroupBox4.Controls.Add(Me.Label145)
        Me.GroupBox4.Controls.Add(Me.Label129)
        Me.GroupBox4.Controls.Add(Me.Label154)
        Me.GroupBox4.Controls.Add(Me.Label141)
        Me.GroupBox4.Controls.Add(Me.Label127)
        Me.GroupBox4.Controls.Add(Me.Label157)
        Me.GroupBox4.Controls.Add(Me.Label161)
        Me.GroupBox4.Controls.Add(Me.Label170)
        Me.GroupBox4.Controls.Add(Me.Label172)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(410, 236)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(385, 169)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sync"
        Me.GroupBox4.Visible = False
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.Khaki
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(180, 138)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(70, 17)
        Me.Label124.TabIndex = 51
        Me.Label124.Text = "220"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label124.Visible = False
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.Khaki
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(254, 138)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(70, 17)
        Me.Label126.TabIndex = 48
        Me.Label126.Text = "380"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label126.Visible = False
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(368, 27)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(1, 132)
        Me.Label128.TabIndex = 0
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Khaki
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(107, 138)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(70, 17)
        Me.Label104.TabIndex = 40
        Me.Label104.Text = "500"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Khaki
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(107, 95)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(70, 17)
        Me.Label103.TabIndex = 40
        Me.Label103.Text = "500"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(100, 27)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(1, 132)
        Me.Label130.TabIndex = 0
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Khaki
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(107, 51)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(70, 17)
        Me.Label102.TabIndex = 40
        Me.Label102.Text = "500"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(13, 27)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(1, 132)
        Me.Label131.TabIndex = 0
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(13, 158)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(356, 1)
        Me.Label133.TabIndex = 0
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(13, 114)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(356, 1)
        Me.Label134.TabIndex = 0
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Khaki
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(254, 95)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(70, 17)
        Me.Label135.TabIndex = 46
        Me.Label135.Text = "220"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label135.Visible = False
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label136.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(13, 70)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(356, 1)
        Me.Label136.TabIndex = 0
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Khaki
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(180, 95)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(70, 17)
        Me.Label137.TabIndex = 45
        Me.Label137.Text = "220.0"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label137.Visible = False
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(13, 26)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(356, 1)
        Me.Label138.TabIndex = 0
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label106.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(14, 117)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(86, 17)
        Me.Label106.TabIndex = 33
        Me.Label106.Text = "Phase Diff."
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label105.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(14, 73)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(86, 17)
        Me.Label105.TabIndex = 33
        Me.Label105.Text = "Freq. Diff."
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label146.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(15, 50)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(85, 17)
        Me.Label146.TabIndex = 33
        Me.Label146.Text = "(V)"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label108.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(14, 30)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(86, 17)
        Me.Label108.TabIndex = 33
        Me.Label108.Text = "Volt. Diff."
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label148.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(109, 117)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(64, 17)
        Me.Label148.TabIndex = 33
        Me.Label148.Text = "S1_S2"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label132.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(109, 73)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(64, 17)
        Me.Label132.TabIndex = 33
        Me.Label132.Text = "S1_S2"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label145.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(183, 117)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(64, 17)
        Me.Label145.TabIndex = 35
        Me.Label145.Text = "S2_S3"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label145.Visible = False
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label129.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(183, 73)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(64, 17)
        Me.Label129.TabIndex = 35
        Me.Label129.Text = "S2_S3"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label129.Visible = False
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label154.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(109, 29)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(64, 17)
        Me.Label154.TabIndex = 33
        Me.Label154.Text = "S1_S2"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label141.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(257, 117)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 17)
        Me.Label141.TabIndex = 37
        Me.Label141.Text = "S1_S3"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label141.Visible = False
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label127.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(257, 73)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(64, 17)
        Me.Label127.TabIndex = 37
        Me.Label127.Text = "S1_S3"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label127.Visible = False
        '
        'Label157
        '
        Me.Label157.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label157.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(183, 29)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(64, 17)
        Me.Label157.TabIndex = 35
        Me.Label157.Text = "S2_S3"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label157.Visible = False
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label161.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(257, 29)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(64, 17)
        Me.Label161.TabIndex = 37
        Me.Label161.Text = "S1_S3"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label161.Visible = False
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Khaki
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label170.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(180, 51)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(70, 17)
        Me.Label170.TabIndex = 36
        Me.Label170.Text = "0"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label170.Visible = False
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.Khaki
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label172.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label172.Location = New System.Drawing.Point(254, 51)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(70, 17)
        Me.Label172.TabIndex = 38
        Me.Label172.Text = "99999999"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label172.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.label39)
        Me.GroupBox3.Controls.Add(Me.label38)
        Me.GroupBox3.Controls.Add(Me.label40)
        Me.GroupBox3.Controls.Add(Me.label41)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Lbl_Val5)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.label37)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.label36)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.label35)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt6)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt5)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt4)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt1)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt3)
        Me.GroupBox3.Controls.Add(Me.label32)
        Me.GroupBox3.Controls.Add(Me.label33)
        Me.GroupBox3.Controls.Add(Me.label34)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(12, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(385, 197)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "S1"
        '
        'label39
        '
        Me.label39.BackColor = System.Drawing.Color.Khaki
        Me.label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label39.ForeColor = System.Drawing.Color.Black
        Me.label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label39.Location = New System.Drawing.Point(158, 139)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(70, 17)
        Me.label39.TabIndex = 51
        Me.label39.Text = "220"
        Me.label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label38
        '
        Me.label38.BackColor = System.Drawing.Color.Khaki
        Me.label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label38.ForeColor = System.Drawing.Color.Black
        Me.label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label38.Location = New System.Drawing.Point(84, 139)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(70, 17)
        Me.label38.TabIndex = 34
        Me.label38.Text = "220"
        Me.label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label40
        '
        Me.label40.BackColor = System.Drawing.Color.Khaki
        Me.label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label40.ForeColor = System.Drawing.Color.Black
        Me.label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label40.Location = New System.Drawing.Point(232, 139)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(70, 17)
        Me.label40.TabIndex = 48
        Me.label40.Text = "380"
        Me.label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label41
        '
        Me.label41.BackColor = System.Drawing.Color.Khaki
        Me.label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label41.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label41.ForeColor = System.Drawing.Color.Black
        Me.label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label41.Location = New System.Drawing.Point(84, 164)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(70, 17)
        Me.label41.TabIndex = 40
        Me.label41.Text = "0.0"
        Me.label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(368, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1, 158)
        Me.Label8.TabIndex = 0
        '
        'Lbl_Val5
        '
        Me.Lbl_Val5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Val5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Val5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Val5.Location = New System.Drawing.Point(14, 164)
        Me.Lbl_Val5.Name = "Lbl_Val5"
        Me.Lbl_Val5.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Val5.TabIndex = 39
        Me.Lbl_Val5.Text = "F(Hz)"
        Me.Lbl_Val5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(78, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1, 158)
        Me.Label3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1, 158)
        Me.Label2.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(13, 185)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(356, 1)
        Me.Label19.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(13, 158)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(356, 1)
        Me.Label13.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(13, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(356, 1)
        Me.Label9.TabIndex = 0
        '
        'label37
        '
        Me.label37.BackColor = System.Drawing.Color.Khaki
        Me.label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label37.ForeColor = System.Drawing.Color.Black
        Me.label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label37.Location = New System.Drawing.Point(232, 94)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(70, 17)
        Me.label37.TabIndex = 46
        Me.label37.Text = "220"
        Me.label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(13, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(356, 1)
        Me.Label5.TabIndex = 0
        '
        'label36
        '
        Me.label36.BackColor = System.Drawing.Color.Khaki
        Me.label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label36.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label36.ForeColor = System.Drawing.Color.Black
        Me.label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label36.Location = New System.Drawing.Point(158, 94)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(70, 17)
        Me.label36.TabIndex = 45
        Me.label36.Text = "220.0"
        Me.label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(13, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(356, 1)
        Me.Label1.TabIndex = 0
        '
        'label35
        '
        Me.label35.BackColor = System.Drawing.Color.Khaki
        Me.label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label35.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label35.ForeColor = System.Drawing.Color.Black
        Me.label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label35.Location = New System.Drawing.Point(84, 94)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(70, 17)
        Me.label35.TabIndex = 44
        Me.label35.Text = "0"
        Me.label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(15, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "(V)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt6
        '
        Me.Lbl_Txt6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt6.Location = New System.Drawing.Point(235, 73)
        Me.Lbl_Txt6.Name = "Lbl_Txt6"
        Me.Lbl_Txt6.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt6.TabIndex = 43
        Me.Lbl_Txt6.Text = "L3-1"
        Me.Lbl_Txt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(14, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 17)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "相序"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(14, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 17)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "UL-L"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt5
        '
        Me.Lbl_Txt5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt5.Location = New System.Drawing.Point(161, 73)
        Me.Lbl_Txt5.Name = "Lbl_Txt5"
        Me.Lbl_Txt5.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt5.TabIndex = 42
        Me.Lbl_Txt5.Text = "L2-3"
        Me.Lbl_Txt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(15, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "(V)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt4
        '
        Me.Lbl_Txt4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt4.Location = New System.Drawing.Point(87, 73)
        Me.Lbl_Txt4.Name = "Lbl_Txt4"
        Me.Lbl_Txt4.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt4.TabIndex = 41
        Me.Lbl_Txt4.Text = "L1-2"
        Me.Lbl_Txt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(14, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "UL-N"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(87, 117)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 17)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "L1"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt1
        '
        Me.Lbl_Txt1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt1.Location = New System.Drawing.Point(87, 30)
        Me.Lbl_Txt1.Name = "Lbl_Txt1"
        Me.Lbl_Txt1.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt1.TabIndex = 33
        Me.Lbl_Txt1.Text = "L1"
        Me.Lbl_Txt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(161, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "L2"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt2
        '
        Me.Lbl_Txt2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt2.Location = New System.Drawing.Point(161, 30)
        Me.Lbl_Txt2.Name = "Lbl_Txt2"
        Me.Lbl_Txt2.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt2.TabIndex = 35
        Me.Lbl_Txt2.Text = "L2"
        Me.Lbl_Txt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(235, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 17)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "L3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt3
        '
        Me.Lbl_Txt3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt3.Location = New System.Drawing.Point(235, 30)
        Me.Lbl_Txt3.Name = "Lbl_Txt3"
        Me.Lbl_Txt3.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt3.TabIndex = 37
        Me.Lbl_Txt3.Text = "L3"
        Me.Lbl_Txt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label32
        '
        Me.label32.BackColor = System.Drawing.Color.Khaki
        Me.label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label32.ForeColor = System.Drawing.Color.Black
        Me.label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label32.Location = New System.Drawing.Point(84, 51)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(70, 17)
        Me.label32.TabIndex = 34
        Me.label32.Text = "0"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label33
        '
        Me.label33.BackColor = System.Drawing.Color.Khaki
        Me.label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label33.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label33.ForeColor = System.Drawing.Color.Black
        Me.label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label33.Location = New System.Drawing.Point(158, 51)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(70, 17)
        Me.label33.TabIndex = 36
        Me.label33.Text = "0"
        Me.label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label34
        '
        Me.label34.BackColor = System.Drawing.Color.Khaki
        Me.label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label34.ForeColor = System.Drawing.Color.Black
        Me.label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label34.Location = New System.Drawing.Point(232, 51)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(70, 17)
        Me.label34.TabIndex = 38
        Me.label34.Text = "0"
        Me.label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label140.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(15, 138)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(85, 17)
        Me.Label140.TabIndex = 34
        Me.Label140.Text = "(°)"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label174.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label174.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label174.Location = New System.Drawing.Point(14, 93)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(85, 17)
        Me.Label174.TabIndex = 35
        Me.Label174.Text = "(Hz)"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Power_880
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 550)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Power_880"
        Me.Text = "Frm_ModuleInfo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
