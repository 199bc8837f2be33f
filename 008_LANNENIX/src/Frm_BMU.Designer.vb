Partial Class Frm_BMU
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New UserControl.MyCombobox_()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.num2 = New System.Windows.Forms.NumericUpDown()
        Me.num1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.num34 = New System.Windows.Forms.NumericUpDown()
        Me.num33 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.num4 = New System.Windows.Forms.NumericUpDown()
        Me.num3 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.num36 = New System.Windows.Forms.NumericUpDown()
        Me.num35 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.num6 = New System.Windows.Forms.NumericUpDown()
        Me.num5 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.num38 = New System.Windows.Forms.NumericUpDown()
        Me.num37 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.num8 = New System.Windows.Forms.NumericUpDown()
        Me.num7 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.num40 = New System.Windows.Forms.NumericUpDown()
        Me.num39 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.num10 = New System.Windows.Forms.NumericUpDown()
        Me.num9 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.num42 = New System.Windows.Forms.NumericUpDown()
        Me.num41 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.num12 = New System.Windows.Forms.NumericUpDown()
        Me.num11 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.num44 = New System.Windows.Forms.NumericUpDown()
        Me.num43 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.num14 = New System.Windows.Forms.NumericUpDown()
        Me.num13 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.num46 = New System.Windows.Forms.NumericUpDown()
        Me.num45 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.num16 = New System.Windows.Forms.NumericUpDown()
        Me.num15 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.num48 = New System.Windows.Forms.NumericUpDown()
        Me.num47 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.num18 = New System.Windows.Forms.NumericUpDown()
        Me.num17 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.num50 = New System.Windows.Forms.NumericUpDown()
        Me.num49 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.num20 = New System.Windows.Forms.NumericUpDown()
        Me.num19 = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.num52 = New System.Windows.Forms.NumericUpDown()
        Me.num51 = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.num22 = New System.Windows.Forms.NumericUpDown()
        Me.num21 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.num54 = New System.Windows.Forms.NumericUpDown()
        Me.num53 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.num24 = New System.Windows.Forms.NumericUpDown()
        Me.num23 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.num56 = New System.Windows.Forms.NumericUpDown()
        Me.num55 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.num26 = New System.Windows.Forms.NumericUpDown()
        Me.num25 = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.num58 = New System.Windows.Forms.NumericUpDown()
        Me.num57 = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.num28 = New System.Windows.Forms.NumericUpDown()
        Me.num27 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.num60 = New System.Windows.Forms.NumericUpDown()
        Me.num59 = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.num30 = New System.Windows.Forms.NumericUpDown()
        Me.num29 = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.num62 = New System.Windows.Forms.NumericUpDown()
        Me.num61 = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.num32 = New System.Windows.Forms.NumericUpDown()
        Me.num31 = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.num64 = New System.Windows.Forms.NumericUpDown()
        Me.num63 = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.EditConfig_1 = New UserControl.EditConfig_()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.num2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.num34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.num4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.num36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.num6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.num38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.num8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.num40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.num10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.num42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.num12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.num44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.num14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.num46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        CType(Me.num16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.num48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.num18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.num50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num49, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        CType(Me.num20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.num52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        CType(Me.num22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel26.SuspendLayout()
        CType(Me.num54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num53, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        CType(Me.num24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        CType(Me.num56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num55, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        CType(Me.num26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.num58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num57, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.num28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        CType(Me.num60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num59, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        CType(Me.num30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.num62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num61, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        CType(Me.num32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        CType(Me.num64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num63, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Location = New System.Drawing.Point(34, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 719)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel2)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(758, 685)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "BMU"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 660)
        Me.Panel2.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(149, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 22)
        Me.ComboBox1.TabIndex = 41
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(521, 114)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(88, 14)
        Me.Label39.TabIndex = 40
        Me.Label39.Text = "温度个数"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(527, 134)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(69, 14)
        Me.Label41.TabIndex = 40
        Me.Label41.Text = "(1-64)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(415, 134)
        Me.Label40.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 14)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "(1-64)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(224, 134)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 14)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "(1-64)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(114, 134)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 14)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "(1-64)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(219, 114)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 14)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "温度个数"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(399, 114)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(112, 14)
        Me.Label38.TabIndex = 40
        Me.Label38.Text = "单体电压个数"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(97, 114)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 14)
        Me.Label36.TabIndex = 40
        Me.Label36.Text = "单体电压个数"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel20)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel35)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(50, 151)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(651, 506)
        Me.FlowLayoutPanel1.TabIndex = 39
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.num2)
        Me.Panel3.Controls.Add(Me.num1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(3, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(281, 29)
        Me.Panel3.TabIndex = 0
        '
        'num2
        '
        Me.num2.Location = New System.Drawing.Point(178, 3)
        Me.num2.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num2.Name = "num2"
        Me.num2.Size = New System.Drawing.Size(63, 21)
        Me.num2.TabIndex = 37
        Me.num2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num1
        '
        Me.num1.Location = New System.Drawing.Point(65, 3)
        Me.num1.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num1.Name = "num1"
        Me.num1.Size = New System.Drawing.Size(63, 21)
        Me.num1.TabIndex = 37
        Me.num1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 14)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "BMU1"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.num34)
        Me.Panel4.Controls.Add(Me.num33)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(817, 133)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(281, 29)
        Me.Panel4.TabIndex = 1
        Me.Panel4.Visible = False
        '
        'num34
        '
        Me.num34.Location = New System.Drawing.Point(178, 3)
        Me.num34.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num34.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num34.Name = "num34"
        Me.num34.Size = New System.Drawing.Size(63, 21)
        Me.num34.TabIndex = 37
        Me.num34.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num33
        '
        Me.num33.Location = New System.Drawing.Point(65, 3)
        Me.num33.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num33.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num33.Name = "num33"
        Me.num33.Size = New System.Drawing.Size(63, 21)
        Me.num33.TabIndex = 37
        Me.num33.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(12, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 14)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "BMU17"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.num4)
        Me.Panel5.Controls.Add(Me.num3)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Location = New System.Drawing.Point(307, 1)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(281, 29)
        Me.Panel5.TabIndex = 2
        '
        'num4
        '
        Me.num4.Location = New System.Drawing.Point(178, 3)
        Me.num4.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num4.Name = "num4"
        Me.num4.Size = New System.Drawing.Size(63, 21)
        Me.num4.TabIndex = 37
        Me.num4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num3
        '
        Me.num3.Location = New System.Drawing.Point(65, 3)
        Me.num3.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num3.Name = "num3"
        Me.num3.Size = New System.Drawing.Size(63, 21)
        Me.num3.TabIndex = 37
        Me.num3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(12, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 14)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "BMU2"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.num36)
        Me.Panel7.Controls.Add(Me.num35)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Location = New System.Drawing.Point(817, 164)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(281, 29)
        Me.Panel7.TabIndex = 3
        Me.Panel7.Visible = False
        '
        'num36
        '
        Me.num36.Location = New System.Drawing.Point(178, 3)
        Me.num36.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num36.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num36.Name = "num36"
        Me.num36.Size = New System.Drawing.Size(63, 21)
        Me.num36.TabIndex = 37
        Me.num36.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num35
        '
        Me.num35.Location = New System.Drawing.Point(65, 3)
        Me.num35.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num35.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num35.Name = "num35"
        Me.num35.Size = New System.Drawing.Size(63, 21)
        Me.num35.TabIndex = 37
        Me.num35.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(12, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 14)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "BMU18"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.num6)
        Me.Panel8.Controls.Add(Me.num5)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Location = New System.Drawing.Point(3, 32)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(281, 29)
        Me.Panel8.TabIndex = 4
        '
        'num6
        '
        Me.num6.Location = New System.Drawing.Point(178, 3)
        Me.num6.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num6.Name = "num6"
        Me.num6.Size = New System.Drawing.Size(63, 21)
        Me.num6.TabIndex = 37
        Me.num6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num5
        '
        Me.num5.Location = New System.Drawing.Point(65, 3)
        Me.num5.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num5.Name = "num5"
        Me.num5.Size = New System.Drawing.Size(63, 21)
        Me.num5.TabIndex = 37
        Me.num5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(12, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 14)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "BMU3"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.num38)
        Me.Panel9.Controls.Add(Me.num37)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Location = New System.Drawing.Point(817, 195)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(281, 29)
        Me.Panel9.TabIndex = 5
        Me.Panel9.Visible = False
        '
        'num38
        '
        Me.num38.Location = New System.Drawing.Point(178, 3)
        Me.num38.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num38.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num38.Name = "num38"
        Me.num38.Size = New System.Drawing.Size(63, 21)
        Me.num38.TabIndex = 37
        Me.num38.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num37
        '
        Me.num37.Location = New System.Drawing.Point(65, 3)
        Me.num37.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num37.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num37.Name = "num37"
        Me.num37.Size = New System.Drawing.Size(63, 21)
        Me.num37.TabIndex = 37
        Me.num37.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(12, 6)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 14)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "BMU19"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.num8)
        Me.Panel10.Controls.Add(Me.num7)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Location = New System.Drawing.Point(307, 32)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(281, 29)
        Me.Panel10.TabIndex = 6
        '
        'num8
        '
        Me.num8.Location = New System.Drawing.Point(178, 3)
        Me.num8.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num8.Name = "num8"
        Me.num8.Size = New System.Drawing.Size(63, 21)
        Me.num8.TabIndex = 37
        Me.num8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num7
        '
        Me.num7.Location = New System.Drawing.Point(65, 3)
        Me.num7.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num7.Name = "num7"
        Me.num7.Size = New System.Drawing.Size(63, 21)
        Me.num7.TabIndex = 37
        Me.num7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(12, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 14)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "BMU4"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.num40)
        Me.Panel11.Controls.Add(Me.num39)
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Location = New System.Drawing.Point(817, 226)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(281, 29)
        Me.Panel11.TabIndex = 7
        Me.Panel11.Visible = False
        '
        'num40
        '
        Me.num40.Location = New System.Drawing.Point(178, 3)
        Me.num40.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num40.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num40.Name = "num40"
        Me.num40.Size = New System.Drawing.Size(63, 21)
        Me.num40.TabIndex = 37
        Me.num40.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num39
        '
        Me.num39.Location = New System.Drawing.Point(65, 3)
        Me.num39.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num39.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num39.Name = "num39"
        Me.num39.Size = New System.Drawing.Size(63, 21)
        Me.num39.TabIndex = 37
        Me.num39.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(12, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 14)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "BMU20"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.num10)
        Me.Panel12.Controls.Add(Me.num9)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Location = New System.Drawing.Point(3, 63)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(281, 29)
        Me.Panel12.TabIndex = 8
        '
        'num10
        '
        Me.num10.Location = New System.Drawing.Point(178, 3)
        Me.num10.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num10.Name = "num10"
        Me.num10.Size = New System.Drawing.Size(63, 21)
        Me.num10.TabIndex = 37
        Me.num10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num9
        '
        Me.num9.Location = New System.Drawing.Point(65, 3)
        Me.num9.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num9.Name = "num9"
        Me.num9.Size = New System.Drawing.Size(63, 21)
        Me.num9.TabIndex = 37
        Me.num9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(12, 6)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 14)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "BMU5"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.num42)
        Me.Panel13.Controls.Add(Me.num41)
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Location = New System.Drawing.Point(817, 257)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(281, 29)
        Me.Panel13.TabIndex = 9
        Me.Panel13.Visible = False
        '
        'num42
        '
        Me.num42.Location = New System.Drawing.Point(178, 3)
        Me.num42.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num42.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num42.Name = "num42"
        Me.num42.Size = New System.Drawing.Size(63, 21)
        Me.num42.TabIndex = 37
        Me.num42.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num41
        '
        Me.num41.Location = New System.Drawing.Point(65, 3)
        Me.num41.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num41.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num41.Name = "num41"
        Me.num41.Size = New System.Drawing.Size(63, 21)
        Me.num41.TabIndex = 37
        Me.num41.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(12, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 14)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "BMU21"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.num12)
        Me.Panel14.Controls.Add(Me.num11)
        Me.Panel14.Controls.Add(Me.Label13)
        Me.Panel14.Location = New System.Drawing.Point(307, 63)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(281, 29)
        Me.Panel14.TabIndex = 10
        '
        'num12
        '
        Me.num12.Location = New System.Drawing.Point(178, 3)
        Me.num12.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num12.Name = "num12"
        Me.num12.Size = New System.Drawing.Size(63, 21)
        Me.num12.TabIndex = 37
        Me.num12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num11
        '
        Me.num11.Location = New System.Drawing.Point(65, 3)
        Me.num11.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num11.Name = "num11"
        Me.num11.Size = New System.Drawing.Size(63, 21)
        Me.num11.TabIndex = 37
        Me.num11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(12, 6)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 14)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "BMU6"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.num44)
        Me.Panel15.Controls.Add(Me.num43)
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Location = New System.Drawing.Point(817, 288)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(281, 29)
        Me.Panel15.TabIndex = 11
        Me.Panel15.Visible = False
        '
        'num44
        '
        Me.num44.Location = New System.Drawing.Point(178, 3)
        Me.num44.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num44.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num44.Name = "num44"
        Me.num44.Size = New System.Drawing.Size(63, 21)
        Me.num44.TabIndex = 37
        Me.num44.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num43
        '
        Me.num43.Location = New System.Drawing.Point(65, 3)
        Me.num43.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num43.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num43.Name = "num43"
        Me.num43.Size = New System.Drawing.Size(63, 21)
        Me.num43.TabIndex = 37
        Me.num43.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(12, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 14)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "BMU22"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.num14)
        Me.Panel16.Controls.Add(Me.num13)
        Me.Panel16.Controls.Add(Me.Label15)
        Me.Panel16.Location = New System.Drawing.Point(3, 94)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(281, 29)
        Me.Panel16.TabIndex = 12
        '
        'num14
        '
        Me.num14.Location = New System.Drawing.Point(178, 3)
        Me.num14.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num14.Name = "num14"
        Me.num14.Size = New System.Drawing.Size(63, 21)
        Me.num14.TabIndex = 37
        Me.num14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num13
        '
        Me.num13.Location = New System.Drawing.Point(65, 3)
        Me.num13.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num13.Name = "num13"
        Me.num13.Size = New System.Drawing.Size(63, 21)
        Me.num13.TabIndex = 37
        Me.num13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(12, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 14)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "BMU7"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.num46)
        Me.Panel17.Controls.Add(Me.num45)
        Me.Panel17.Controls.Add(Me.Label16)
        Me.Panel17.Location = New System.Drawing.Point(817, 319)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(281, 29)
        Me.Panel17.TabIndex = 13
        Me.Panel17.Visible = False
        '
        'num46
        '
        Me.num46.Location = New System.Drawing.Point(178, 3)
        Me.num46.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num46.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num46.Name = "num46"
        Me.num46.Size = New System.Drawing.Size(63, 21)
        Me.num46.TabIndex = 37
        Me.num46.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num45
        '
        Me.num45.Location = New System.Drawing.Point(65, 3)
        Me.num45.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num45.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num45.Name = "num45"
        Me.num45.Size = New System.Drawing.Size(63, 21)
        Me.num45.TabIndex = 37
        Me.num45.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(12, 6)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 14)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "BMU23"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.num16)
        Me.Panel18.Controls.Add(Me.num15)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Location = New System.Drawing.Point(307, 94)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(281, 29)
        Me.Panel18.TabIndex = 14
        '
        'num16
        '
        Me.num16.Location = New System.Drawing.Point(178, 3)
        Me.num16.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num16.Name = "num16"
        Me.num16.Size = New System.Drawing.Size(63, 21)
        Me.num16.TabIndex = 37
        Me.num16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num15
        '
        Me.num15.Location = New System.Drawing.Point(65, 3)
        Me.num15.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num15.Name = "num15"
        Me.num15.Size = New System.Drawing.Size(63, 21)
        Me.num15.TabIndex = 37
        Me.num15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(12, 6)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 14)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "BMU8"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.num48)
        Me.Panel19.Controls.Add(Me.num47)
        Me.Panel19.Controls.Add(Me.Label18)
        Me.Panel19.Location = New System.Drawing.Point(817, 350)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(281, 29)
        Me.Panel19.TabIndex = 15
        Me.Panel19.Visible = False
        '
        'num48
        '
        Me.num48.Location = New System.Drawing.Point(178, 3)
        Me.num48.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num48.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num48.Name = "num48"
        Me.num48.Size = New System.Drawing.Size(63, 21)
        Me.num48.TabIndex = 37
        Me.num48.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num47
        '
        Me.num47.Location = New System.Drawing.Point(65, 3)
        Me.num47.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num47.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num47.Name = "num47"
        Me.num47.Size = New System.Drawing.Size(63, 21)
        Me.num47.TabIndex = 37
        Me.num47.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(12, 6)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 14)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "BMU24"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.num18)
        Me.Panel20.Controls.Add(Me.num17)
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Location = New System.Drawing.Point(3, 125)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(281, 29)
        Me.Panel20.TabIndex = 16
        '
        'num18
        '
        Me.num18.Location = New System.Drawing.Point(178, 3)
        Me.num18.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num18.Name = "num18"
        Me.num18.Size = New System.Drawing.Size(63, 21)
        Me.num18.TabIndex = 37
        Me.num18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num17
        '
        Me.num17.Location = New System.Drawing.Point(65, 3)
        Me.num17.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num17.Name = "num17"
        Me.num17.Size = New System.Drawing.Size(63, 21)
        Me.num17.TabIndex = 37
        Me.num17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(12, 6)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 14)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "BMU9"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.num50)
        Me.Panel22.Controls.Add(Me.num49)
        Me.Panel22.Controls.Add(Me.Label21)
        Me.Panel22.Location = New System.Drawing.Point(817, 381)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(281, 29)
        Me.Panel22.TabIndex = 17
        Me.Panel22.Visible = False
        '
        'num50
        '
        Me.num50.Location = New System.Drawing.Point(178, 3)
        Me.num50.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num50.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num50.Name = "num50"
        Me.num50.Size = New System.Drawing.Size(63, 21)
        Me.num50.TabIndex = 37
        Me.num50.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num49
        '
        Me.num49.Location = New System.Drawing.Point(65, 3)
        Me.num49.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num49.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num49.Name = "num49"
        Me.num49.Size = New System.Drawing.Size(63, 21)
        Me.num49.TabIndex = 37
        Me.num49.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(12, 6)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 14)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "BMU25"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.num20)
        Me.Panel23.Controls.Add(Me.num19)
        Me.Panel23.Controls.Add(Me.Label22)
        Me.Panel23.Location = New System.Drawing.Point(307, 125)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(281, 29)
        Me.Panel23.TabIndex = 18
        Me.Panel23.Visible = False
        '
        'num20
        '
        Me.num20.Location = New System.Drawing.Point(178, 3)
        Me.num20.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num20.Name = "num20"
        Me.num20.Size = New System.Drawing.Size(63, 21)
        Me.num20.TabIndex = 37
        Me.num20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num19
        '
        Me.num19.Location = New System.Drawing.Point(65, 3)
        Me.num19.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num19.Name = "num19"
        Me.num19.Size = New System.Drawing.Size(63, 21)
        Me.num19.TabIndex = 37
        Me.num19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(12, 6)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 14)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "BMU10"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.num52)
        Me.Panel24.Controls.Add(Me.num51)
        Me.Panel24.Controls.Add(Me.Label23)
        Me.Panel24.Location = New System.Drawing.Point(817, 412)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(281, 29)
        Me.Panel24.TabIndex = 19
        Me.Panel24.Visible = False
        '
        'num52
        '
        Me.num52.Location = New System.Drawing.Point(178, 3)
        Me.num52.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num52.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num52.Name = "num52"
        Me.num52.Size = New System.Drawing.Size(63, 21)
        Me.num52.TabIndex = 37
        Me.num52.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num51
        '
        Me.num51.Location = New System.Drawing.Point(65, 3)
        Me.num51.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num51.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num51.Name = "num51"
        Me.num51.Size = New System.Drawing.Size(63, 21)
        Me.num51.TabIndex = 37
        Me.num51.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(12, 6)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 14)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "BMU26"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.num22)
        Me.Panel25.Controls.Add(Me.num21)
        Me.Panel25.Controls.Add(Me.Label24)
        Me.Panel25.Location = New System.Drawing.Point(3, 156)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(281, 29)
        Me.Panel25.TabIndex = 20
        Me.Panel25.Visible = False
        '
        'num22
        '
        Me.num22.Location = New System.Drawing.Point(178, 3)
        Me.num22.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num22.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num22.Name = "num22"
        Me.num22.Size = New System.Drawing.Size(63, 21)
        Me.num22.TabIndex = 37
        Me.num22.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num21
        '
        Me.num21.Location = New System.Drawing.Point(65, 3)
        Me.num21.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num21.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num21.Name = "num21"
        Me.num21.Size = New System.Drawing.Size(63, 21)
        Me.num21.TabIndex = 37
        Me.num21.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(12, 6)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 14)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "BMU11"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.num54)
        Me.Panel26.Controls.Add(Me.num53)
        Me.Panel26.Controls.Add(Me.Label25)
        Me.Panel26.Location = New System.Drawing.Point(817, 443)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(281, 29)
        Me.Panel26.TabIndex = 21
        Me.Panel26.Visible = False
        '
        'num54
        '
        Me.num54.Location = New System.Drawing.Point(178, 3)
        Me.num54.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num54.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num54.Name = "num54"
        Me.num54.Size = New System.Drawing.Size(63, 21)
        Me.num54.TabIndex = 37
        Me.num54.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num53
        '
        Me.num53.Location = New System.Drawing.Point(65, 3)
        Me.num53.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num53.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num53.Name = "num53"
        Me.num53.Size = New System.Drawing.Size(63, 21)
        Me.num53.TabIndex = 37
        Me.num53.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(12, 6)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 14)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "BMU27"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.num24)
        Me.Panel27.Controls.Add(Me.num23)
        Me.Panel27.Controls.Add(Me.Label26)
        Me.Panel27.Location = New System.Drawing.Point(307, 156)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(281, 29)
        Me.Panel27.TabIndex = 22
        Me.Panel27.Visible = False
        '
        'num24
        '
        Me.num24.Location = New System.Drawing.Point(178, 3)
        Me.num24.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num24.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num24.Name = "num24"
        Me.num24.Size = New System.Drawing.Size(63, 21)
        Me.num24.TabIndex = 37
        Me.num24.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num23
        '
        Me.num23.Location = New System.Drawing.Point(65, 3)
        Me.num23.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num23.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num23.Name = "num23"
        Me.num23.Size = New System.Drawing.Size(63, 21)
        Me.num23.TabIndex = 37
        Me.num23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(12, 6)
        Me.Label26.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 14)
        Me.Label26.TabIndex = 36
        Me.Label26.Text = "BMU12"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.num56)
        Me.Panel28.Controls.Add(Me.num55)
        Me.Panel28.Controls.Add(Me.Label27)
        Me.Panel28.Location = New System.Drawing.Point(817, 474)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(281, 29)
        Me.Panel28.TabIndex = 23
        Me.Panel28.Visible = False
        '
        'num56
        '
        Me.num56.Location = New System.Drawing.Point(178, 3)
        Me.num56.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num56.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num56.Name = "num56"
        Me.num56.Size = New System.Drawing.Size(63, 21)
        Me.num56.TabIndex = 37
        Me.num56.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num55
        '
        Me.num55.Location = New System.Drawing.Point(65, 3)
        Me.num55.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num55.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num55.Name = "num55"
        Me.num55.Size = New System.Drawing.Size(63, 21)
        Me.num55.TabIndex = 37
        Me.num55.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(12, 6)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 14)
        Me.Label27.TabIndex = 36
        Me.Label27.Text = "BMU28"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.num26)
        Me.Panel29.Controls.Add(Me.num25)
        Me.Panel29.Controls.Add(Me.Label28)
        Me.Panel29.Location = New System.Drawing.Point(3, 187)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(281, 29)
        Me.Panel29.TabIndex = 24
        Me.Panel29.Visible = False
        '
        'num26
        '
        Me.num26.Location = New System.Drawing.Point(178, 3)
        Me.num26.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num26.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num26.Name = "num26"
        Me.num26.Size = New System.Drawing.Size(63, 21)
        Me.num26.TabIndex = 37
        Me.num26.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num25
        '
        Me.num25.Location = New System.Drawing.Point(65, 3)
        Me.num25.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num25.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num25.Name = "num25"
        Me.num25.Size = New System.Drawing.Size(63, 21)
        Me.num25.TabIndex = 37
        Me.num25.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(12, 6)
        Me.Label28.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 14)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "BMU13"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.num58)
        Me.Panel30.Controls.Add(Me.num57)
        Me.Panel30.Controls.Add(Me.Label29)
        Me.Panel30.Location = New System.Drawing.Point(817, 505)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(281, 29)
        Me.Panel30.TabIndex = 25
        Me.Panel30.Visible = False
        '
        'num58
        '
        Me.num58.Location = New System.Drawing.Point(178, 3)
        Me.num58.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num58.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num58.Name = "num58"
        Me.num58.Size = New System.Drawing.Size(63, 21)
        Me.num58.TabIndex = 37
        Me.num58.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num57
        '
        Me.num57.Location = New System.Drawing.Point(65, 3)
        Me.num57.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num57.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num57.Name = "num57"
        Me.num57.Size = New System.Drawing.Size(63, 21)
        Me.num57.TabIndex = 37
        Me.num57.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(12, 6)
        Me.Label29.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 14)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "BMU29"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.num28)
        Me.Panel31.Controls.Add(Me.num27)
        Me.Panel31.Controls.Add(Me.Label30)
        Me.Panel31.Location = New System.Drawing.Point(307, 187)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(281, 29)
        Me.Panel31.TabIndex = 26
        Me.Panel31.Visible = False
        '
        'num28
        '
        Me.num28.Location = New System.Drawing.Point(178, 3)
        Me.num28.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num28.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num28.Name = "num28"
        Me.num28.Size = New System.Drawing.Size(63, 21)
        Me.num28.TabIndex = 37
        Me.num28.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num27
        '
        Me.num27.Location = New System.Drawing.Point(65, 3)
        Me.num27.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num27.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num27.Name = "num27"
        Me.num27.Size = New System.Drawing.Size(63, 21)
        Me.num27.TabIndex = 37
        Me.num27.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(12, 6)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 14)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "BMU14"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.num60)
        Me.Panel32.Controls.Add(Me.num59)
        Me.Panel32.Controls.Add(Me.Label31)
        Me.Panel32.Location = New System.Drawing.Point(817, 536)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(281, 29)
        Me.Panel32.TabIndex = 27
        Me.Panel32.Visible = False
        '
        'num60
        '
        Me.num60.Location = New System.Drawing.Point(178, 3)
        Me.num60.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num60.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num60.Name = "num60"
        Me.num60.Size = New System.Drawing.Size(63, 21)
        Me.num60.TabIndex = 37
        Me.num60.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num59
        '
        Me.num59.Location = New System.Drawing.Point(65, 3)
        Me.num59.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num59.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num59.Name = "num59"
        Me.num59.Size = New System.Drawing.Size(63, 21)
        Me.num59.TabIndex = 37
        Me.num59.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(12, 6)
        Me.Label31.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 14)
        Me.Label31.TabIndex = 36
        Me.Label31.Text = "BMU30"
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.num30)
        Me.Panel33.Controls.Add(Me.num29)
        Me.Panel33.Controls.Add(Me.Label32)
        Me.Panel33.Location = New System.Drawing.Point(3, 218)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(281, 29)
        Me.Panel33.TabIndex = 28
        Me.Panel33.Visible = False
        '
        'num30
        '
        Me.num30.Location = New System.Drawing.Point(178, 3)
        Me.num30.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num30.Name = "num30"
        Me.num30.Size = New System.Drawing.Size(63, 21)
        Me.num30.TabIndex = 37
        Me.num30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num29
        '
        Me.num29.Location = New System.Drawing.Point(65, 3)
        Me.num29.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num29.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num29.Name = "num29"
        Me.num29.Size = New System.Drawing.Size(63, 21)
        Me.num29.TabIndex = 37
        Me.num29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(12, 6)
        Me.Label32.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(42, 14)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "BMU15"
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.num62)
        Me.Panel34.Controls.Add(Me.num61)
        Me.Panel34.Controls.Add(Me.Label33)
        Me.Panel34.Location = New System.Drawing.Point(817, 567)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(281, 29)
        Me.Panel34.TabIndex = 29
        Me.Panel34.Visible = False
        '
        'num62
        '
        Me.num62.Location = New System.Drawing.Point(178, 3)
        Me.num62.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num62.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num62.Name = "num62"
        Me.num62.Size = New System.Drawing.Size(63, 21)
        Me.num62.TabIndex = 37
        Me.num62.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num61
        '
        Me.num61.Location = New System.Drawing.Point(65, 3)
        Me.num61.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num61.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num61.Name = "num61"
        Me.num61.Size = New System.Drawing.Size(63, 21)
        Me.num61.TabIndex = 37
        Me.num61.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(12, 6)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 14)
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "BMU31"
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.num32)
        Me.Panel35.Controls.Add(Me.num31)
        Me.Panel35.Controls.Add(Me.Label34)
        Me.Panel35.Location = New System.Drawing.Point(307, 218)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(281, 29)
        Me.Panel35.TabIndex = 30
        Me.Panel35.Visible = False
        '
        'num32
        '
        Me.num32.Location = New System.Drawing.Point(178, 3)
        Me.num32.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num32.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num32.Name = "num32"
        Me.num32.Size = New System.Drawing.Size(63, 21)
        Me.num32.TabIndex = 37
        Me.num32.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num31
        '
        Me.num31.Location = New System.Drawing.Point(65, 3)
        Me.num31.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num31.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num31.Name = "num31"
        Me.num31.Size = New System.Drawing.Size(63, 21)
        Me.num31.TabIndex = 37
        Me.num31.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(12, 6)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 14)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "BMU16"
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.num64)
        Me.Panel36.Controls.Add(Me.num63)
        Me.Panel36.Controls.Add(Me.Label35)
        Me.Panel36.Location = New System.Drawing.Point(817, 598)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(20, 1, 3, 1)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(281, 29)
        Me.Panel36.TabIndex = 31
        Me.Panel36.Visible = False
        '
        'num64
        '
        Me.num64.Location = New System.Drawing.Point(178, 3)
        Me.num64.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num64.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num64.Name = "num64"
        Me.num64.Size = New System.Drawing.Size(63, 21)
        Me.num64.TabIndex = 37
        Me.num64.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num63
        '
        Me.num63.Location = New System.Drawing.Point(65, 3)
        Me.num63.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num63.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num63.Name = "num63"
        Me.num63.Size = New System.Drawing.Size(63, 21)
        Me.num63.TabIndex = 37
        Me.num63.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(12, 6)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(42, 14)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "BMU32"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "BMU个数"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 9.0R
        Me.EditConfig_1.CNumMin = 1.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = CType(0, Long)
        Me.EditConfig_1.CRange = "(1-9)"
        Me.EditConfig_1.CRangeRightMove = CType(10, Long)
        Me.EditConfig_1.CTrackMax = 9.0R
        Me.EditConfig_1.CTrackMin = 1.0R
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(9, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CV_Number
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(24, 39)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(696, 29)
        Me.EditConfig_1.TabIndex = 37
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(25, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 14)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "BMU是否同型号"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(28, 77)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(145, 18)
        Me.CheckBox1.TabIndex = 35
        Me.CheckBox1.Text = "BMU连接器温度使能"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "单体电压个数"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 174
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "温度个数"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 175
        '
        'Frm_BMU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 724)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel34)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel30)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel17)
        Me.Name = "Frm_BMU"
        Me.Text = "Frm_Battery"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.num2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.num34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.num4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.num36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.num6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.num38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.num8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.num40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.num10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.num42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.num12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.num44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num43, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.num14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.num46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num45, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.num16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.num48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num47, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.num18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.num50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num49, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.num20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.num52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.num22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.num54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num53, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.num24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        CType(Me.num56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num55, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.num26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.num58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num57, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.num28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        CType(Me.num60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num59, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        CType(Me.num30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        CType(Me.num62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num61, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        CType(Me.num32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        CType(Me.num64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num63, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
