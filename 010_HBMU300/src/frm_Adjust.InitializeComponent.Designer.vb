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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.lb48 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.btn48 = New System.Windows.Forms.Button
        Me.numUpDown48 = New System.Windows.Forms.NumericUpDown
        Me.Label100 = New System.Windows.Forms.Label
        Me.lb47 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.btn47 = New System.Windows.Forms.Button
        Me.numUpDown47 = New System.Windows.Forms.NumericUpDown
        Me.Label103 = New System.Windows.Forms.Label
        Me.lb46 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.btn46 = New System.Windows.Forms.Button
        Me.numUpDown46 = New System.Windows.Forms.NumericUpDown
        Me.Label106 = New System.Windows.Forms.Label
        Me.lb45 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.btn45 = New System.Windows.Forms.Button
        Me.numUpDown45 = New System.Windows.Forms.NumericUpDown
        Me.Label109 = New System.Windows.Forms.Label
        Me.lb44 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.btn44 = New System.Windows.Forms.Button
        Me.numUpDown44 = New System.Windows.Forms.NumericUpDown
        Me.Label112 = New System.Windows.Forms.Label
        Me.lb43 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.btn43 = New System.Windows.Forms.Button
        Me.numUpDown43 = New System.Windows.Forms.NumericUpDown
        Me.Label115 = New System.Windows.Forms.Label
        Me.lb42 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.btn42 = New System.Windows.Forms.Button
        Me.numUpDown42 = New System.Windows.Forms.NumericUpDown
        Me.Label118 = New System.Windows.Forms.Label
        Me.lb41 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.btn41 = New System.Windows.Forms.Button
        Me.numUpDown41 = New System.Windows.Forms.NumericUpDown
        Me.Label121 = New System.Windows.Forms.Label
        Me.lb40 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.btn40 = New System.Windows.Forms.Button
        Me.numUpDown40 = New System.Windows.Forms.NumericUpDown
        Me.Label124 = New System.Windows.Forms.Label
        Me.lb39 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.btn39 = New System.Windows.Forms.Button
        Me.numUpDown39 = New System.Windows.Forms.NumericUpDown
        Me.Label127 = New System.Windows.Forms.Label
        Me.lb38 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.btn38 = New System.Windows.Forms.Button
        Me.numUpDown38 = New System.Windows.Forms.NumericUpDown
        Me.Label130 = New System.Windows.Forms.Label
        Me.lb37 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.btn37 = New System.Windows.Forms.Button
        Me.numUpDown37 = New System.Windows.Forms.NumericUpDown
        Me.Label133 = New System.Windows.Forms.Label
        Me.lb36 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.btn36 = New System.Windows.Forms.Button
        Me.numUpDown36 = New System.Windows.Forms.NumericUpDown
        Me.Label136 = New System.Windows.Forms.Label
        Me.lb35 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.btn35 = New System.Windows.Forms.Button
        Me.numUpDown35 = New System.Windows.Forms.NumericUpDown
        Me.Label139 = New System.Windows.Forms.Label
        Me.lb34 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.btn34 = New System.Windows.Forms.Button
        Me.numUpDown34 = New System.Windows.Forms.NumericUpDown
        Me.Label142 = New System.Windows.Forms.Label
        Me.lb33 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.btn33 = New System.Windows.Forms.Button
        Me.numUpDown33 = New System.Windows.Forms.NumericUpDown
        Me.Button76 = New System.Windows.Forms.Button
        Me.Button75 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.lb68 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.btn68 = New System.Windows.Forms.Button
        Me.numUpDown68 = New System.Windows.Forms.NumericUpDown
        Me.Label196 = New System.Windows.Forms.Label
        Me.lb67 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.btn67 = New System.Windows.Forms.Button
        Me.numUpDown67 = New System.Windows.Forms.NumericUpDown
        Me.Label217 = New System.Windows.Forms.Label
        Me.lb66 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.btn66 = New System.Windows.Forms.Button
        Me.numUpDown66 = New System.Windows.Forms.NumericUpDown
        Me.Label220 = New System.Windows.Forms.Label
        Me.lb65 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.btn65 = New System.Windows.Forms.Button
        Me.numUpDown65 = New System.Windows.Forms.NumericUpDown
        Me.Button80 = New System.Windows.Forms.Button
        Me.Button79 = New System.Windows.Forms.Button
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.lb64 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.btn64 = New System.Windows.Forms.Button
        Me.numUpDown64 = New System.Windows.Forms.NumericUpDown
        Me.Label148 = New System.Windows.Forms.Label
        Me.lb63 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.btn63 = New System.Windows.Forms.Button
        Me.numUpDown63 = New System.Windows.Forms.NumericUpDown
        Me.Label151 = New System.Windows.Forms.Label
        Me.lb62 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.btn62 = New System.Windows.Forms.Button
        Me.numUpDown62 = New System.Windows.Forms.NumericUpDown
        Me.Label154 = New System.Windows.Forms.Label
        Me.lb61 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.btn61 = New System.Windows.Forms.Button
        Me.numUpDown61 = New System.Windows.Forms.NumericUpDown
        Me.Label157 = New System.Windows.Forms.Label
        Me.lb60 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.btn60 = New System.Windows.Forms.Button
        Me.numUpDown60 = New System.Windows.Forms.NumericUpDown
        Me.Label160 = New System.Windows.Forms.Label
        Me.lb59 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.btn59 = New System.Windows.Forms.Button
        Me.numUpDown59 = New System.Windows.Forms.NumericUpDown
        Me.Label163 = New System.Windows.Forms.Label
        Me.lb58 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.btn58 = New System.Windows.Forms.Button
        Me.numUpDown58 = New System.Windows.Forms.NumericUpDown
        Me.Label166 = New System.Windows.Forms.Label
        Me.lb57 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.btn57 = New System.Windows.Forms.Button
        Me.numUpDown57 = New System.Windows.Forms.NumericUpDown
        Me.Label169 = New System.Windows.Forms.Label
        Me.lb56 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.btn56 = New System.Windows.Forms.Button
        Me.numUpDown56 = New System.Windows.Forms.NumericUpDown
        Me.Label172 = New System.Windows.Forms.Label
        Me.lb55 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.btn55 = New System.Windows.Forms.Button
        Me.numUpDown55 = New System.Windows.Forms.NumericUpDown
        Me.Label175 = New System.Windows.Forms.Label
        Me.lb54 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.btn54 = New System.Windows.Forms.Button
        Me.numUpDown54 = New System.Windows.Forms.NumericUpDown
        Me.Label178 = New System.Windows.Forms.Label
        Me.lb53 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.btn53 = New System.Windows.Forms.Button
        Me.numUpDown53 = New System.Windows.Forms.NumericUpDown
        Me.Label181 = New System.Windows.Forms.Label
        Me.lb52 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.btn52 = New System.Windows.Forms.Button
        Me.numUpDown52 = New System.Windows.Forms.NumericUpDown
        Me.Label184 = New System.Windows.Forms.Label
        Me.lb51 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.btn51 = New System.Windows.Forms.Button
        Me.numUpDown51 = New System.Windows.Forms.NumericUpDown
        Me.Label187 = New System.Windows.Forms.Label
        Me.lb50 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.btn50 = New System.Windows.Forms.Button
        Me.numUpDown50 = New System.Windows.Forms.NumericUpDown
        Me.Label190 = New System.Windows.Forms.Label
        Me.lb49 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.btn49 = New System.Windows.Forms.Button
        Me.numUpDown49 = New System.Windows.Forms.NumericUpDown
        Me.Button78 = New System.Windows.Forms.Button
        Me.Button77 = New System.Windows.Forms.Button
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
        Me.GroupBox4.SuspendLayout()
        CType(Me.numUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numUpDown68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown65, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox5.SuspendLayout()
        CType(Me.numUpDown64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1337, 732)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据校准"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox6)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 19)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1331, 710)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'GroupBox2
        '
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
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(338, 223)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 14)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "NTC-16"
        '
        'lb16
        '
        Me.lb16.AutoSize = True
        Me.lb16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb16.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb16.Location = New System.Drawing.Point(504, 223)
        Me.lb16.Name = "lb16"
        Me.lb16.Size = New System.Drawing.Size(31, 14)
        Me.lb16.TabIndex = 90
        Me.lb16.Text = "---"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(472, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 15)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Ω"
        '
        'btn16
        '
        Me.btn16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn16.ForeColor = System.Drawing.Color.Black
        Me.btn16.Location = New System.Drawing.Point(564, 217)
        Me.btn16.Name = "btn16"
        Me.btn16.Size = New System.Drawing.Size(69, 27)
        Me.btn16.TabIndex = 93
        Me.btn16.Text = "设置"
        Me.btn16.UseVisualStyleBackColor = True
        '
        'numUpDown16
        '
        Me.numUpDown16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown16.Location = New System.Drawing.Point(392, 219)
        Me.numUpDown16.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown16.Name = "numUpDown16"
        Me.numUpDown16.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown16.TabIndex = 92
        Me.numUpDown16.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(338, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "NTC-15"
        '
        'lb15
        '
        Me.lb15.AutoSize = True
        Me.lb15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb15.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb15.Location = New System.Drawing.Point(504, 195)
        Me.lb15.Name = "lb15"
        Me.lb15.Size = New System.Drawing.Size(31, 14)
        Me.lb15.TabIndex = 85
        Me.lb15.Text = "---"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(472, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 15)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Ω"
        '
        'btn15
        '
        Me.btn15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn15.ForeColor = System.Drawing.Color.Black
        Me.btn15.Location = New System.Drawing.Point(564, 189)
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(69, 27)
        Me.btn15.TabIndex = 88
        Me.btn15.Text = "设置"
        Me.btn15.UseVisualStyleBackColor = True
        '
        'numUpDown15
        '
        Me.numUpDown15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown15.Location = New System.Drawing.Point(392, 191)
        Me.numUpDown15.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown15.Name = "numUpDown15"
        Me.numUpDown15.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown15.TabIndex = 87
        Me.numUpDown15.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(338, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 14)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "NTC-14"
        '
        'lb14
        '
        Me.lb14.AutoSize = True
        Me.lb14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb14.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb14.Location = New System.Drawing.Point(504, 167)
        Me.lb14.Name = "lb14"
        Me.lb14.Size = New System.Drawing.Size(31, 14)
        Me.lb14.TabIndex = 80
        Me.lb14.Text = "---"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(472, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 15)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "Ω"
        '
        'btn14
        '
        Me.btn14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn14.ForeColor = System.Drawing.Color.Black
        Me.btn14.Location = New System.Drawing.Point(564, 161)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(69, 27)
        Me.btn14.TabIndex = 83
        Me.btn14.Text = "设置"
        Me.btn14.UseVisualStyleBackColor = True
        '
        'numUpDown14
        '
        Me.numUpDown14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown14.Location = New System.Drawing.Point(392, 163)
        Me.numUpDown14.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown14.Name = "numUpDown14"
        Me.numUpDown14.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown14.TabIndex = 82
        Me.numUpDown14.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(338, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 14)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "NTC-13"
        '
        'lb13
        '
        Me.lb13.AutoSize = True
        Me.lb13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb13.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb13.Location = New System.Drawing.Point(504, 139)
        Me.lb13.Name = "lb13"
        Me.lb13.Size = New System.Drawing.Size(31, 14)
        Me.lb13.TabIndex = 75
        Me.lb13.Text = "---"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(472, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 15)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Ω"
        '
        'btn13
        '
        Me.btn13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn13.ForeColor = System.Drawing.Color.Black
        Me.btn13.Location = New System.Drawing.Point(564, 133)
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(69, 27)
        Me.btn13.TabIndex = 78
        Me.btn13.Text = "设置"
        Me.btn13.UseVisualStyleBackColor = True
        '
        'numUpDown13
        '
        Me.numUpDown13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown13.Location = New System.Drawing.Point(392, 135)
        Me.numUpDown13.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown13.Name = "numUpDown13"
        Me.numUpDown13.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown13.TabIndex = 77
        Me.numUpDown13.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(338, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 14)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "NTC-12"
        '
        'lb12
        '
        Me.lb12.AutoSize = True
        Me.lb12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb12.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb12.Location = New System.Drawing.Point(504, 111)
        Me.lb12.Name = "lb12"
        Me.lb12.Size = New System.Drawing.Size(31, 14)
        Me.lb12.TabIndex = 70
        Me.lb12.Text = "---"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(472, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 15)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "Ω"
        '
        'btn12
        '
        Me.btn12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn12.ForeColor = System.Drawing.Color.Black
        Me.btn12.Location = New System.Drawing.Point(564, 105)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(69, 27)
        Me.btn12.TabIndex = 73
        Me.btn12.Text = "设置"
        Me.btn12.UseVisualStyleBackColor = True
        '
        'numUpDown12
        '
        Me.numUpDown12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown12.Location = New System.Drawing.Point(392, 107)
        Me.numUpDown12.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown12.Name = "numUpDown12"
        Me.numUpDown12.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown12.TabIndex = 72
        Me.numUpDown12.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(338, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "NTC-11"
        '
        'lb11
        '
        Me.lb11.AutoSize = True
        Me.lb11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb11.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb11.Location = New System.Drawing.Point(504, 83)
        Me.lb11.Name = "lb11"
        Me.lb11.Size = New System.Drawing.Size(31, 14)
        Me.lb11.TabIndex = 65
        Me.lb11.Text = "---"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(472, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 15)
        Me.Label18.TabIndex = 69
        Me.Label18.Text = "Ω"
        '
        'btn11
        '
        Me.btn11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn11.ForeColor = System.Drawing.Color.Black
        Me.btn11.Location = New System.Drawing.Point(564, 77)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(69, 27)
        Me.btn11.TabIndex = 68
        Me.btn11.Text = "设置"
        Me.btn11.UseVisualStyleBackColor = True
        '
        'numUpDown11
        '
        Me.numUpDown11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown11.Location = New System.Drawing.Point(392, 79)
        Me.numUpDown11.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown11.Name = "numUpDown11"
        Me.numUpDown11.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown11.TabIndex = 67
        Me.numUpDown11.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(338, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 14)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "NTC-10"
        '
        'lb10
        '
        Me.lb10.AutoSize = True
        Me.lb10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb10.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb10.Location = New System.Drawing.Point(504, 55)
        Me.lb10.Name = "lb10"
        Me.lb10.Size = New System.Drawing.Size(31, 14)
        Me.lb10.TabIndex = 60
        Me.lb10.Text = "---"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(472, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 15)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "Ω"
        '
        'btn10
        '
        Me.btn10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn10.ForeColor = System.Drawing.Color.Black
        Me.btn10.Location = New System.Drawing.Point(564, 49)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(69, 27)
        Me.btn10.TabIndex = 63
        Me.btn10.Text = "设置"
        Me.btn10.UseVisualStyleBackColor = True
        '
        'numUpDown10
        '
        Me.numUpDown10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown10.Location = New System.Drawing.Point(392, 51)
        Me.numUpDown10.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown10.Name = "numUpDown10"
        Me.numUpDown10.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown10.TabIndex = 62
        Me.numUpDown10.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(338, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 14)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "NTC-9"
        '
        'lb9
        '
        Me.lb9.AutoSize = True
        Me.lb9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb9.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb9.Location = New System.Drawing.Point(504, 27)
        Me.lb9.Name = "lb9"
        Me.lb9.Size = New System.Drawing.Size(31, 14)
        Me.lb9.TabIndex = 55
        Me.lb9.Text = "---"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(472, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 15)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Ω"
        '
        'btn9
        '
        Me.btn9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.Black
        Me.btn9.Location = New System.Drawing.Point(564, 21)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(69, 27)
        Me.btn9.TabIndex = 58
        Me.btn9.Text = "设置"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'numUpDown9
        '
        Me.numUpDown9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown9.Location = New System.Drawing.Point(392, 23)
        Me.numUpDown9.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.numUpDown9.Name = "numUpDown9"
        Me.numUpDown9.Size = New System.Drawing.Size(73, 23)
        Me.numUpDown9.TabIndex = 57
        Me.numUpDown9.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(10, 224)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 14)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "NTC-8"
        '
        'lb8
        '
        Me.lb8.AutoSize = True
        Me.lb8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lb8.ForeColor = System.Drawing.Color.OrangeRed
        Me.lb8.Location = New System.Drawing.Point(176, 224)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(31, 14)
        Me.lb8.TabIndex = 50
        Me.lb8.Text = "---"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(144, 223)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 15)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Ω"
        '
        'btn8
        '
        Me.btn8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.Black
        Me.btn8.Location = New System.Drawing.Point(236, 218)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(69, 27)
        Me.btn8.TabIndex = 53
        Me.btn8.Text = "设置"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'numUpDown8
        '
        Me.numUpDown8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.numUpDown8.Location = New System.Drawing.Point(64, 220)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
