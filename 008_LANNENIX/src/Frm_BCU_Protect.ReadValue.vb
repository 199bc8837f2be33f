' Loads the stored settings of one protection item into the form's six combo boxes and twelve
' EditConfig controls. The form's Tag names the item, and ReadValue picks the matching Select Case
' branch. Each branch reads 18 consecutive entries of BigConfig_2700.ConfigList, starting at a
' fixed base index, and copies their IndataValue into the controls. Every branch uses the same
' offset-to-control layout, so a control always shows the same kind of setting whichever item is
' loaded. Any exception stops the copy and is reported in a message box.
Imports NorleNix.Show
Imports NorleNix.Keypad
Imports NorleNix.EventList
Imports NorleNix.Menu.MenuList

Imports System.IO.Ports

Imports System.Data.SqlClient


Imports LANNENIX.Common_HBCU300
Imports NorleNix.Define

Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    '*************************************************************************************************************************************************************************************
    '注意：
    '   1、ComboBox 中的数据下标，必须从0开始；
    '   2、ComboBox 选择索引变更事件，务必和ReadValue 函数一起修改
    '*************************************************************************************************************************************************************************************

#Region "读配置信息"
    ''' <summary>
    ''' Fills the on-screen fields for the item named by Tag, reading from the shared
    ''' BigConfig_2700.ConfigList; it returns nothing and writes only to controls. The layout,
    ''' relative to the branch's base index b, is: ComboBox1=b, ComboBox2=b+1, EditConfig_4=b+2,
    ''' EditConfig_6=b+3, EditConfig_5=b+4, EditConfig_0=b+5, ComboBox4=b+6, ComboBox3=b+7,
    ''' EditConfig_3=b+8, EditConfig_1=b+9, EditConfig_2=b+10, EditConfig_7=b+11, ComboBox6=b+12,
    ''' ComboBox5=b+13, EditConfig_10=b+14, EditConfig_8=b+15, EditConfig_9=b+16 and
    ''' EditConfig_11=b+17.
    ''' </summary>
    Private Sub ReadValue()
        ' The assignments run one after another, so an exception part way through a branch skips
        ' the rest of it. Controls set before the failure keep their new values, and those after
        ' it keep whatever they showed before.
        Try
            ' Tag is an Object and is converted implicitly to String here. If Tag holds no value,
            ' or a text that matches no Case, the Select does nothing, no control changes and no
            ' message appears.
            Dim ControlType As String = Tag

            ' Branches are chosen by exact comparison with the literal item names below. The Case
            ' order does not follow the order of the blocks in ConfigList, so each branch carries
            ' its own absolute indices.
            Select Case ControlType
                ' Base index 0, so this branch reads entries 0 to 17; the next branch starts at
                ' 18.
                Case "总电压过高"
                    ' The stored value is used directly as the list position. Setting
                    ' SelectedIndex to a new value raises the combo box's SelectedIndexChanged
                    ' handler, which is why that handler and this method have to be kept in step.
                    ' A value outside the item count throws and lands in the Catch.
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(0).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(1).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(2).IndataValue   '报警阀值
                    ' Offset 4 goes to EditConfig_5 and offset 3 goes to EditConfig_6, the reverse
                    ' of the line order. With base 0, EditConfig_5 gets entry 4 and EditConfig_6
                    ' gets entry 3.
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(4).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(3).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(5).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(6).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(7).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(8).IndataValue     '保护回复点
                    ' Offsets 10 and 9 are also swapped against the line order. EditConfig_2 takes
                    ' b+10 and EditConfig_1 takes b+9, so here entries 10 and 9.
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(10).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(9).IndataValue        '报警延时
                    ' Offset 11 closes the first group of settings (offsets 6 to 11), which feeds
                    ' ComboBox4, ComboBox3 and EditConfig_3, _2, _1 and _7.
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(11).IndataValue
                    ' Offsets 12 to 17 repeat the shape of offsets 6 to 11 for a second set of
                    ' controls. ComboBox6, ComboBox5, EditConfig_10, _9, _8 and _11 play the roles
                    ' of ComboBox4, ComboBox3, EditConfig_3, _2, _1 and _7.
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(12).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(13).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(14).IndataValue     '保护回复点
                    ' Same swap as in the first group: EditConfig_9 takes b+16 (here 16) and
                    ' EditConfig_8 takes b+15 (here 15).
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(16).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(15).IndataValue        '报警延时
                    ' Offset 17, the last entry of this block.
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(17).IndataValue

                ' Base index 18 (1 × 18). For example, EditConfig_4 reads 20, EditConfig_6 reads
                ' 21, EditConfig_5 reads 22, and the block ends at EditConfig_11 = 35.
                Case "总电压过低"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(18).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(19).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(20).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(22).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(21).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(23).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(24).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(25).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(26).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(28).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(27).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(29).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(30).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(31).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(32).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(34).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(33).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(35).IndataValue

                ' Base index 36 (2 × 18), covering entries 36 to 53.
                Case "单体压差过大"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(36).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(37).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(38).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(40).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(39).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(41).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(42).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(43).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(44).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(46).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(45).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(47).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(48).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(49).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(50).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(52).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(51).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(53).IndataValue

                ' Base index 54 (3 × 18). Traced through the layout: ComboBox1 ← 54, EditConfig_0
                ' ← 59, EditConfig_2 ← 64, EditConfig_1 ← 63, EditConfig_9 ← 70 and EditConfig_11
                ' ← 71.
                Case "单体过压"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(54).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(55).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(56).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(58).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(57).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(59).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(60).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(61).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(62).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(64).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(63).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(65).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(66).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(67).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(68).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(70).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(69).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(71).IndataValue

                ' Base index 72 (4 × 18), covering entries 72 to 89.
                Case "单体欠压"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(72).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(73).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(74).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(76).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(75).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(77).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(78).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(79).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(80).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(82).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(81).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(83).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(84).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(85).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(86).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(88).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(87).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(89).IndataValue

                ' Base index 90 (5 × 18). This is the first of the six branches where offsets 2,
                ' 3, 8, 9, 14 and 15 go through Cint16 before being shown; every other offset is
                ' copied as stored.
                Case "充电温度过高"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(90).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(91).IndataValue   '是否保护
                    ' Entry 92 (b+2) passes through Cint16, as do 93, 98, 99, 104 and 105 in this
                    ' branch. Keep that set of offsets identical to the other Cint16 branches so
                    ' the same control is converted the same way.
                    EditConfig_4.CValue = Cint16(BigConfig_2700.ConfigList(92).IndataValue)    '报警阀值
                    ' Offset 4 (entry 94) is assigned without Cint16, and so is EditConfig_0 at
                    ' offset 5. Only the six offsets listed above are wrapped.
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(94).IndataValue    '报警回复点  
                    EditConfig_6.CValue = Cint16(BigConfig_2700.ConfigList(93).IndataValue)           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(95).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(96).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(97).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = Cint16(BigConfig_2700.ConfigList(98).IndataValue)    '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(100).IndataValue        '保护延时 
                    EditConfig_1.CValue = Cint16(BigConfig_2700.ConfigList(99).IndataValue)            '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(101).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(102).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(103).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = Cint16(BigConfig_2700.ConfigList(104).IndataValue)    '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(106).IndataValue        '保护延时 
                    EditConfig_8.CValue = Cint16(BigConfig_2700.ConfigList(105).IndataValue)            '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(107).IndataValue

                ' Base index 108 (6 × 18). It uses Cint16 on entries 110, 111, 116, 117, 122 and
                ' 123, which are offsets 2, 3, 8, 9, 14 and 15.
                Case "充电温度过低"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(108).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(109).IndataValue   '是否保护
                    ' Entry 110 = 108 + 2, so it takes the Cint16 path like the matching line in
                    ' the branch above.
                    EditConfig_4.CValue = Cint16(BigConfig_2700.ConfigList(110).IndataValue)    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(112).IndataValue   '报警回复点
                    EditConfig_6.CValue = Cint16(BigConfig_2700.ConfigList(111).IndataValue)           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(113).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(114).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(115).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = Cint16(BigConfig_2700.ConfigList(116).IndataValue)    '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(118).IndataValue        '保护延时 
                    EditConfig_1.CValue = Cint16(BigConfig_2700.ConfigList(117).IndataValue)            '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(119).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(120).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(121).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = Cint16(BigConfig_2700.ConfigList(122).IndataValue)    '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(124).IndataValue        '保护延时 
                    EditConfig_8.CValue = Cint16(BigConfig_2700.ConfigList(123).IndataValue)            '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(125).IndataValue

                ' Base index 126 (7 × 18), covering entries 126 to 143. Cint16 is applied on the
                ' same six offsets as the other temperature-limit branches.
                Case "放电温度过高"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(126).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(127).IndataValue   '是否保护
                    ' 126 + 2 = 128, the alarm threshold slot, converted through Cint16.
                    EditConfig_4.CValue = Cint16(BigConfig_2700.ConfigList(128).IndataValue)    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(130).IndataValue   '报警回复点
                    EditConfig_6.CValue = Cint16(BigConfig_2700.ConfigList(129).IndataValue)           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(131).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(132).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(133).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = Cint16(BigConfig_2700.ConfigList(134).IndataValue)    '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(136).IndataValue        '保护延时 
                    EditConfig_1.CValue = Cint16(BigConfig_2700.ConfigList(135).IndataValue)            '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(137).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(138).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(139).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = Cint16(BigConfig_2700.ConfigList(140).IndataValue)    '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(142).IndataValue        '保护延时 
                    EditConfig_8.CValue = Cint16(BigConfig_2700.ConfigList(141).IndataValue)            '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(143).IndataValue

                ' Base index 144 (8 × 18). Cint16 is applied to entries 146, 147, 152, 153, 158
                ' and 159.
                Case "放电温度过低"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(144).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(145).IndataValue   '是否保护
                    EditConfig_4.CValue = Cint16(BigConfig_2700.ConfigList(146).IndataValue)    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(148).IndataValue   '报警回复点
                    EditConfig_6.CValue = Cint16(BigConfig_2700.ConfigList(147).IndataValue)           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(149).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(150).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(151).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = Cint16(BigConfig_2700.ConfigList(152).IndataValue)    '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(154).IndataValue        '保护延时 
                    EditConfig_1.CValue = Cint16(BigConfig_2700.ConfigList(153).IndataValue)            '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(155).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(156).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(157).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = Cint16(BigConfig_2700.ConfigList(158).IndataValue)    '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(160).IndataValue        '保护延时 
                    EditConfig_8.CValue = Cint16(BigConfig_2700.ConfigList(159).IndataValue)            '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(161).IndataValue

                ' Base index 162 (9 × 18). This branch copies every entry without Cint16, unlike
                ' the four branches just above it.
                Case "温度差过大"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(162).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(163).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(164).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(166).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(165).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(167).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(168).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(169).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(170).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(172).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(171).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(173).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(174).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(175).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(176).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(178).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(177).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(179).IndataValue

                ' Base index 180 (10 × 18), covering entries 180 to 197, with all values copied as
                ' stored.
                Case "温升过快"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(180).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(181).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(182).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(184).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(183).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(185).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(186).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(187).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(188).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(190).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(189).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(191).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(192).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(193).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(194).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(196).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(195).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(197).IndataValue

                ' Base index 198 (11 × 18), covering entries 198 to 215.
                Case "充电过流"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(198).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(199).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(200).IndataValue    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(202).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(201).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(203).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(204).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(205).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(206).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(208).IndataValue     '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(207).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(209).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(210).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(211).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(212).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(214).IndataValue     '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(213).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(215).IndataValue

                ' Base index 216 (12 × 18). Its last entry, 233, ends the run of blocks that
                ' starts at 0; the SOC branch further down continues at 234.
                Case "放电过流"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(216).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(217).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(218).IndataValue    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(220).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(219).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(221).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(222).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(223).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(224).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(226).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(225).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(227).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(228).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(229).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(230).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(232).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(231).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(233).IndataValue

                ' Base index 420, not the next multiple in Case order. This block is stored after
                ' the SOC, SOH and insulation blocks but is listed here, so its indices must not
                ' be derived from the branch above.
                Case "最大充电电流超限"
                    ' 420 + 0 feeds ComboBox1, and the block ends at 437 for EditConfig_11.
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(420).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(421).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(422).IndataValue    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(424).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(423).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(425).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(426).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(427).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(428).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(430).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(429).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(431).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(432).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(433).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(434).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(436).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(435).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(437).IndataValue

                ' Base index 438, directly after the 420 block (420 + 18).
                Case "最大放电电流超限"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(438).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(439).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(440).IndataValue    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(442).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(441).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(443).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(444).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(445).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(446).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(448).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(447).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(449).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(450).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(451).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(452).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(454).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(453).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(455).IndataValue

                ' Base index 234, continuing straight after the 放电过流 block that ended at 233.
                Case "SOC低"
                    ' Entries 234 to 251 are read here, with no Cint16 conversion.
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(234).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(235).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(236).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(238).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(237).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(239).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(240).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(241).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(242).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(244).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(243).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(245).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(246).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(247).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(248).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(250).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(249).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(251).IndataValue

                ' Base index 252 (234 + 18), covering entries 252 to 269.
                Case "SOH低"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(252).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(253).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(254).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(256).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(255).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(257).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(258).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(259).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(260).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(262).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(261).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(263).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(264).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(265).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(266).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(268).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(267).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(269).IndataValue

                ' Base index 270 (252 + 18), covering entries 270 to 287.
                Case "绝缘阻值低"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(270).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(271).IndataValue   '是否保护
                    EditConfig_4.CValue = BigConfig_2700.ConfigList(272).IndataValue   '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(274).IndataValue   '报警回复点
                    EditConfig_6.CValue = BigConfig_2700.ConfigList(273).IndataValue           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(275).IndataValue     '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(276).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(277).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = BigConfig_2700.ConfigList(278).IndataValue     '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(280).IndataValue        '保护延时 
                    EditConfig_1.CValue = BigConfig_2700.ConfigList(279).IndataValue        '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(281).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(282).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(283).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = BigConfig_2700.ConfigList(284).IndataValue     '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(286).IndataValue        '保护延时 
                    EditConfig_8.CValue = BigConfig_2700.ConfigList(285).IndataValue        '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(287).IndataValue

                ' Base index 456, directly after the 438 block ended at 455. This is one of the
                ' six branches that run offsets 2, 3, 8, 9, 14 and 15 through Cint16, here entries
                ' 458, 459, 464, 465, 470 and 471.
                Case "高压箱温度高"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(456).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(457).IndataValue   '是否保护
                    EditConfig_4.CValue = Cint16(BigConfig_2700.ConfigList(458).IndataValue)    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(460).IndataValue    '报警回复点  
                    EditConfig_6.CValue = Cint16(BigConfig_2700.ConfigList(459).IndataValue)           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(461).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(462).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(463).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = Cint16(BigConfig_2700.ConfigList(464).IndataValue)    '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(466).IndataValue        '保护延时 
                    EditConfig_1.CValue = Cint16(BigConfig_2700.ConfigList(465).IndataValue)            '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(467).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(468).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(469).IndataValue   '保护动作停机方式
                    EditConfig_10.CValue = Cint16(BigConfig_2700.ConfigList(470).IndataValue)    '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(472).IndataValue        '保护延时 
                    EditConfig_8.CValue = Cint16(BigConfig_2700.ConfigList(471).IndataValue)            '报警延时
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(473).IndataValue

                ' Base index 486, not 474, even though the branch above ended at 473. The base has
                ' to be taken from these literal indices rather than counted from the previous
                ' block.
                Case "高压连接器温度高"
                    ComboBox1.SelectedIndex = BigConfig_2700.ConfigList(486).IndataValue   '是否报警
                    ComboBox2.SelectedIndex = BigConfig_2700.ConfigList(487).IndataValue   '是否保护
                    EditConfig_4.CValue = Cint16(BigConfig_2700.ConfigList(488).IndataValue)    '报警阀值
                    EditConfig_5.CValue = BigConfig_2700.ConfigList(490).IndataValue   '报警回复点
                    EditConfig_6.CValue = Cint16(BigConfig_2700.ConfigList(489).IndataValue)           '报警定时
                    EditConfig_0.CValue = BigConfig_2700.ConfigList(491).IndataValue       '保护阀值
                    ComboBox4.SelectedIndex = BigConfig_2700.ConfigList(492).IndataValue   '保护动作回复方式	
                    ComboBox3.SelectedIndex = BigConfig_2700.ConfigList(493).IndataValue   '保护动作停机方式
                    EditConfig_3.CValue = Cint16(BigConfig_2700.ConfigList(494).IndataValue)    '保护回复点
                    EditConfig_2.CValue = BigConfig_2700.ConfigList(496).IndataValue        '保护延时 
                    EditConfig_1.CValue = Cint16(BigConfig_2700.ConfigList(495).IndataValue)            '报警延时
                    EditConfig_7.CValue = BigConfig_2700.ConfigList(497).IndataValue
                    ComboBox6.SelectedIndex = BigConfig_2700.ConfigList(498).IndataValue   '保护动作回复方式	
                    ComboBox5.SelectedIndex = BigConfig_2700.ConfigList(499).IndataValue   '保护动作停机方式
                    ' Entry 500 = 486 + 14 feeds EditConfig_10 through Cint16.
                    EditConfig_10.CValue = Cint16(BigConfig_2700.ConfigList(500).IndataValue)    '保护回复点
                    EditConfig_9.CValue = BigConfig_2700.ConfigList(502).IndataValue        '保护延时 
                    EditConfig_8.CValue = Cint16(BigConfig_2700.ConfigList(501).IndataValue)            '报警延时
                    ' Entry 503 is the highest index this method reads, so ConfigList must reach
                    ' at least index 503 for this branch to complete.
                    EditConfig_11.CValue = BigConfig_2700.ConfigList(503).IndataValue

            End Select

        Catch ex As Exception

            ' Every exception ends up here and goes no further. The user sees the form's caption
            ' with the method name in an information box, and the method returns with the controls
            ' partly updated.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")

        End Try
    End Sub


#End Region


End Class
