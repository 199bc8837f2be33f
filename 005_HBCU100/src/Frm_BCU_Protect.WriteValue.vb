#Region "Imports"

Imports NorleNix
Imports HBCU100.Modbus
Imports HBCU100.Common_HBCU100
Imports HBCU100.RtfPrintControl
Imports HBCU100.Define_HBCU100
#End Region

Partial Public Class Frm_BCU_Protect
    Inherits Form

#Region "Methods"

    ''' <summary>
    ''' Copies the settings on this form into the 18 ConfigList slots of the fault type named by the
    ''' form's Tag. It only sets IndataValue on entries that already exist. Nothing is sent to the
    ''' unit here, and the slots of other fault types are left as they were.
    ''' </summary>
    Private Sub WriteValue()
        ' The Try covers the whole Select, and at most one case runs per call. The first exception
        ' in a case skips the slot that failed and every slot written after it in source order.
        ' The Catch does not rethrow and the Sub returns nothing, so a caller that goes on to use
        ' ConfigList cannot tell from the call whether the chosen block was fully copied. The
        ' message box is the only sign that the copy stopped part way.
        Try
            ' Tag must equal one of the case strings below exactly. A Tag that matches no case
            ' writes nothing and shows no message, so renaming a fault label where Tag is set
            ' would silently stop its settings from being stored.
            Select Case CStr(Tag) '-----离线传
                ' Total voltage high owns slots 0 to 17, and its offsets are the ones every later
                ' case repeats. For the fifteen blocks from 0 to 269, block n starts at 18 × n.
                ' Here n = 0 for this case, 13 for SOC low and 14 for insulation resistance low.
                ' No Cuint16 appears in this block. The cases are not listed in index order in the
                ' Select, so find a case's base from its code, not from its position in the
                ' Select.
                Case "总电压过高"
                    ' Every block uses the same layout from its base index, here 0. Slots +0..+5
                    ' come from ComboBox1, ComboBox2, EditConfig_4, EditConfig_6, EditConfig_5 and
                    ' EditConfig_0. Slots +6..+11 come from ComboBox4, ComboBox3, EditConfig_3,
                    ' EditConfig_1, EditConfig_2 and EditConfig_7. Slots +12..+17 come from
                    ' ComboBox6, ComboBox5, EditConfig_10, EditConfig_8, EditConfig_9 and
                    ' EditConfig_11. The control numbers do not follow slot order, so a new case
                    ' must copy this pairing rather than number the controls in sequence. A combo
                    ' box with no selected item gives SelectedIndex -1, and that value is stored
                    ' as is.
                    BigConfig_2500.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
                    ' A combo value is stored as the item's position in the list, not its text.
                    ' Reordering the Items of ComboBox1 or ComboBox2 changes the numbers that land
                    ' in slots 0 and 1 of every block, even though nothing in this method changes.
                    BigConfig_2500.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
                    ' EditConfig_4 always feeds offset +2. That gives index 2 here, 38 in the cell
                    ' voltage difference block and 92 in the charge temperature high block, where
                    ' it is the first value wrapped in Cuint16.
                    BigConfig_2500.ConfigList(2).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(4).IndataValue = EditConfig_5.CValue
                    ' Index 3 takes EditConfig_6 and index 4 takes EditConfig_5. They are written
                    ' out of order here, but the writes do not depend on each other, so the order
                    ' has no effect.
                    BigConfig_2500.ConfigList(3).IndataValue = EditConfig_6.CValue
                    ' Slot 5 is the last slot filled by the first group of controls. Across a
                    ' whole block, six of the eighteen slots hold combo positions (+0, +1, +6, +7,
                    ' +12, +13) and twelve hold CValue results. The two maximum-current cases add
                    ' a thirteenth CValue outside the block.
                    BigConfig_2500.ConfigList(5).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(6).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(7).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(8).IndataValue = EditConfig_3.CValue
                    ' Index 10 is written before index 9, the same swap as 4 before 3 in the first
                    ' group. No write reads another slot, so the order of these two lines has no
                    ' effect.
                    BigConfig_2500.ConfigList(10).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(9).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(11).IndataValue = EditConfig_7.CValue
                    ' The third group starts at +12. Here that covers 12 to 17, and in the cell
                    ' undervoltage block the same controls fill 72 + 12 = 84 through 72 + 17 = 89.
                    BigConfig_2500.ConfigList(12).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(13).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(14).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(16).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(15).IndataValue = EditConfig_8.CValue
                    ' Index 18 is the +0 slot of the next case. If one block grew by a slot, that
                    ' slot would overlap the following block's first slot unless every later base
                    ' in this method moved with it.
                    BigConfig_2500.ConfigList(17).IndataValue = EditConfig_11.CValue

                ' Blocks follow one another every 18 indices. This one starts at 18, so for
                ' example EditConfig_6 lands at 18 + 3 = 21 and EditConfig_11 at 18 + 17 = 35.
                Case "总电压过低"
                    ' All cases read the same controls, so the block that receives them depends
                    ' only on Tag at the moment of the call. If Tag changes before WriteValue
                    ' runs, the values shown are stored under the new fault type, and the old
                    ' block keeps whatever it held.
                    BigConfig_2500.ConfigList(18).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(19).IndataValue = ComboBox2.SelectedIndex
                    ' Each slot of this case is its total-voltage-high counterpart plus 18. For
                    ' example, offset 2 becomes 20 and offset 9 becomes 27.
                    BigConfig_2500.ConfigList(20).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(22).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(21).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(23).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(24).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(25).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(26).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(28).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(27).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(29).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(30).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(31).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(32).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(34).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(33).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(35).IndataValue = EditConfig_11.CValue

                ' Cell voltage difference, base 36 = 2 × 18. Tracing the out-of-order pair:
                ' EditConfig_5 at +4 goes to 40 and EditConfig_6 at +3 goes to 39, and the 40 line
                ' comes before the 39 line, as in every block.
                Case "电芯压差过大"
                    BigConfig_2500.ConfigList(36).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(37).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(38).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(40).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(39).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(41).IndataValue = EditConfig_0.CValue
                    ' In this second group, ComboBox4 goes to 36 + 6 = 42 and ComboBox3 to 43,
                    ' followed by edit values at 44 to 47.
                    BigConfig_2500.ConfigList(42).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(43).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(44).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(46).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(45).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(47).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(48).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(49).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(50).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(52).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(51).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(53).IndataValue = EditConfig_11.CValue

                ' Base 54 is the fourth block, 3 × 18. EditConfig_9 goes to 54 + 16 = 70 and
                ' EditConfig_8 to 54 + 15 = 69.
                Case "电芯过压"
                    BigConfig_2500.ConfigList(54).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(55).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(56).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(58).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(57).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(59).IndataValue = EditConfig_0.CValue
                    ' The cell overvoltage second group begins at 54 + 6 = 60. Slots 60 and 61
                    ' take combo positions, and 62 to 65 take edit values.
                    BigConfig_2500.ConfigList(60).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(61).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(62).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(64).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(63).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(65).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(66).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(67).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(68).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(70).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(69).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(71).IndataValue = EditConfig_11.CValue

                ' Cell undervoltage, base 72 = 4 × 18, slots 72 to 89. The last write, 89, sits
                ' directly before 90, where the charge temperature high block begins.
                Case "电芯欠压"
                    BigConfig_2500.ConfigList(72).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(73).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(74).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(76).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(75).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(77).IndataValue = EditConfig_0.CValue
                    ' Second group here: 78 and 79 are combo positions and 80 to 83 are edit
                    ' values. Index 82 (EditConfig_2) is written before 81 (EditConfig_1).
                    BigConfig_2500.ConfigList(78).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(79).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(80).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(82).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(81).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(83).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(84).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(85).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(86).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(88).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(87).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(89).IndataValue = EditConfig_11.CValue

                ' Charge temperature high, base 90 = 5 × 18, is the first of four
                ' temperature-limit blocks that run back to back from 90 to 161. The other two
                ' blocks that wrap values in Cuint16 sit far later, at 422 and 440.
                Case "充电温度过高"
                    BigConfig_2500.ConfigList(90).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(91).IndataValue = ComboBox2.SelectedIndex
                    ' The six temperature-limit cases are charge high/low, discharge high/low,
                    ' ambient high and connector high. In these, the values at +2, +3, +8, +9, +14
                    ' and +15 pass through Cuint16 before being stored. The values at +4, +5, +10,
                    ' +11, +16 and +17, and the combo indexes, are stored without it. Those six
                    ' slots are the ones to keep wrapped if these blocks are edited.
                    BigConfig_2500.ConfigList(92).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2500.ConfigList(94).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(93).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2500.ConfigList(95).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(96).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(97).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(98).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2500.ConfigList(100).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(99).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2500.ConfigList(101).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(102).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(103).IndataValue = ComboBox5.SelectedIndex
                    ' Each temperature-limit block wraps exactly six writes, two per group. Here
                    ' they are 92, 93, 98, 99, 104 and 105, that is, base 90 plus 2, 3, 8, 9, 14
                    ' and 15.
                    BigConfig_2500.ConfigList(104).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2500.ConfigList(106).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(105).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2500.ConfigList(107).IndataValue = EditConfig_11.CValue

                ' Charge temperature low, base 108 = 6 × 18. The wrapped slots are 110, 111, 116,
                ' 117, 122 and 123. The unwrapped edit slots are 112, 113, 118, 119, 124 and 125.
                Case "充电温度过低"
                    BigConfig_2500.ConfigList(108).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(109).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(110).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2500.ConfigList(112).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(111).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2500.ConfigList(113).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(114).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(115).IndataValue = ComboBox3.SelectedIndex
                    ' EditConfig_3 at +8 lands at 108 + 8 = 116 and passes through Cuint16. The
                    ' EditConfig_2 value written to 118 on the next line does not.
                    BigConfig_2500.ConfigList(116).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2500.ConfigList(118).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(117).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2500.ConfigList(119).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(120).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(121).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(122).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2500.ConfigList(124).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(123).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2500.ConfigList(125).IndataValue = EditConfig_11.CValue

                ' Discharge temperature high, base 126 = 7 × 18, covers 126 to 143. Its combo
                ' positions land at 126, 127, 132, 133, 138 and 139.
                Case "放电温度过高"
                    BigConfig_2500.ConfigList(126).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(127).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(128).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2500.ConfigList(130).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(129).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2500.ConfigList(131).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(132).IndataValue = ComboBox4.SelectedIndex
                    ' Combo slots 132 and 133 are stored as plain SelectedIndex values. In all
                    ' four consecutive temperature-limit blocks, Cuint16 wraps only edit values,
                    ' never combo positions.
                    BigConfig_2500.ConfigList(133).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(134).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2500.ConfigList(136).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(135).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2500.ConfigList(137).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(138).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(139).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(140).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2500.ConfigList(142).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(141).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2500.ConfigList(143).IndataValue = EditConfig_11.CValue

                ' Discharge temperature low, base 144 = 8 × 18, is the last of the four
                ' consecutive temperature-limit blocks. Its final write, 161, is followed by the
                ' temperature difference block at 162.
                Case "放电温度过低"
                    BigConfig_2500.ConfigList(144).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(145).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(146).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2500.ConfigList(148).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(147).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2500.ConfigList(149).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(150).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(151).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(152).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2500.ConfigList(154).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(153).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2500.ConfigList(155).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(156).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(157).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(158).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2500.ConfigList(160).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(159).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2500.ConfigList(161).IndataValue = EditConfig_11.CValue

                ' Temperature difference and temperature rise store every edit value without
                ' Cuint16, unlike the temperature-limit cases. Do not copy a block between the two
                ' groups without adding or removing the Cuint16 calls.
                Case "温度差过大"
                    ' Temperature difference, base 162 = 9 × 18. EditConfig_4 and EditConfig_6 go
                    ' to 164 and 165 as plain CValue results, which are the offsets that a
                    ' temperature-limit block would wrap.
                    BigConfig_2500.ConfigList(162).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(163).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(164).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(166).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(165).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(167).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(168).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(169).IndataValue = ComboBox3.SelectedIndex
                    ' The second group of this block is 168 and 169 for combo positions and 170 to
                    ' 173 for edit values, none of them wrapped.
                    BigConfig_2500.ConfigList(170).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(172).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(171).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(173).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(174).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(175).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(176).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(178).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(177).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(179).IndataValue = EditConfig_11.CValue

                ' Temperature rise rate, base 180 = 10 × 18, slots 180 to 197. Like the block
                ' above it, it has no Cuint16 calls.
                Case "温升过快"
                    BigConfig_2500.ConfigList(180).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(181).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(182).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(184).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(183).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(185).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(186).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(187).IndataValue = ComboBox3.SelectedIndex
                    ' EditConfig_3 at +8 gives 188 here, stored unwrapped.
                    BigConfig_2500.ConfigList(188).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(190).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(189).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(191).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(192).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(193).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(194).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(196).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(195).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(197).IndataValue = EditConfig_11.CValue

                ' Charge over-current, base 198 = 11 × 18, slots 198 to 215. EditConfig_11 at +17
                ' lands at 215.
                Case "充电过流"
                    ' The thirteen blocks from 0 up to this one (base 216, ending at 233) are
                    ' contiguous, 13 × 18 = 234 slots.
                    BigConfig_2500.ConfigList(198).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(199).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(200).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(202).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(201).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(203).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(204).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(205).IndataValue = ComboBox3.SelectedIndex
                    ' EditConfig_3 goes to 198 + 8 = 206. On the next two lines EditConfig_2 goes
                    ' to 208 and EditConfig_1 to 207.
                    BigConfig_2500.ConfigList(206).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(208).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(207).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(209).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(210).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(211).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(212).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(214).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(213).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(215).IndataValue = EditConfig_11.CValue

                ' Discharge over-current, base 216 = 12 × 18, slots 216 to 233. The next index,
                ' 234, is written by the SOC low case further down the Select.
                Case "放电过流"
                    BigConfig_2500.ConfigList(216).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(217).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(218).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(220).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(219).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(221).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(222).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(223).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2500.ConfigList(224).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(226).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(225).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(227).IndataValue = EditConfig_7.CValue
                    ' This third group is 228 and 229 for combo positions and 230 to 233 for edit
                    ' values. Index 233 is the last slot of this block.
                    BigConfig_2500.ConfigList(228).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(229).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(230).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(232).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(231).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(233).IndataValue = EditConfig_11.CValue

                ' 386 is not a multiple of 18, so the 18 × n rule that fits the first fifteen
                ' blocks does not give this base. Take it from the code when adding or moving a
                ' block.
                Case "最大充电电流超限"
                    ' The two maximum-current cases each write one extra value from EditConfig_12,
                    ' outside their 18-slot blocks. This is index 470 for charge and 471 for
                    ' discharge. EditConfig_12 is read only by these two cases. Their blocks sit
                    ' at 386 and 404, not straight after the discharge over-current block.
                    BigConfig_2500.ConfigList(470).IndataValue = EditConfig_12.CValue
                    ' Slot 470 is written before any slot of the block. If that write throws, none
                    ' of 386 to 403 changes. A failure later leaves 470 and the block slots
                    ' written before it updated. Trace: ComboBox1 goes to 386, EditConfig_4 to
                    ' 388, EditConfig_6 to 389, EditConfig_5 to 390, EditConfig_0 to 391, and
                    ' EditConfig_11 to 386 + 17 = 403.
                    BigConfig_2500.ConfigList(386).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(387).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(388).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(390).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(389).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(391).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(392).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(393).IndataValue = ComboBox3.SelectedIndex
                    ' EditConfig_3 goes to 386 + 8 = 394, stored without Cuint16, as in both
                    ' current-limit blocks.
                    BigConfig_2500.ConfigList(394).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(396).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(395).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(397).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(398).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(399).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(400).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(402).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(401).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(403).IndataValue = EditConfig_11.CValue

                ' Maximum discharge current exceeded, base 404 = 386 + 18. Its extra value goes to
                ' 471, next to the charge case's 470.
                Case "最大放电电流超限"
                    ' Discharge counterpart of index 470. Its block runs from 404 to 421, directly
                    ' after the charge block at 386 to 403.
                    BigConfig_2500.ConfigList(471).IndataValue = EditConfig_12.CValue
                    ' Both maximum-current cases read EditConfig_12 unwrapped. With the control
                    ' unchanged, 470 and 471 get the same value, but each call writes only the one
                    ' chosen by Tag.
                    BigConfig_2500.ConfigList(404).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(405).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(406).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(408).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(407).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(409).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(410).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(411).IndataValue = ComboBox3.SelectedIndex
                    ' Index 412 = 404 + 8 takes EditConfig_3, and 414 and 413 follow from
                    ' EditConfig_2 and EditConfig_1.
                    BigConfig_2500.ConfigList(412).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(414).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(413).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(415).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(416).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(417).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(418).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(420).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(419).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(421).IndataValue = EditConfig_11.CValue

                ' SOC low and insulation resistance continue the first run of blocks at 234 and
                ' 252, ending at 269. This method writes no index from 270 to 385, none from 458
                ' to 469, and nothing above 471.
                Case "SOC低"
                    ' SOC low, base 234 = 13 × 18. EditConfig_10 at +14 goes to 248 and
                    ' EditConfig_9 at +16 goes to 250.
                    BigConfig_2500.ConfigList(234).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(235).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(236).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(238).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(237).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(239).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(240).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(241).IndataValue = ComboBox3.SelectedIndex
                    ' EditConfig_3 goes to 234 + 8 = 242, a plain CValue.
                    BigConfig_2500.ConfigList(242).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(244).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(243).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(245).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(246).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(247).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(248).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(250).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(249).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(251).IndataValue = EditConfig_11.CValue

                ' Insulation resistance low, base 252 = 14 × 18, slots 252 to 269. EditConfig_0 at
                ' +5 goes to 257 and EditConfig_7 at +11 goes to 263.
                Case "绝缘阻值低"
                    BigConfig_2500.ConfigList(252).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(253).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(254).IndataValue = EditConfig_4.CValue
                    BigConfig_2500.ConfigList(256).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(255).IndataValue = EditConfig_6.CValue
                    BigConfig_2500.ConfigList(257).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(258).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(259).IndataValue = ComboBox3.SelectedIndex
                    ' Index 260 = 252 + 8 is the first edit slot of this block's second group.
                    BigConfig_2500.ConfigList(260).IndataValue = EditConfig_3.CValue
                    BigConfig_2500.ConfigList(262).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(261).IndataValue = EditConfig_1.CValue
                    BigConfig_2500.ConfigList(263).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(264).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(265).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(266).IndataValue = EditConfig_10.CValue
                    BigConfig_2500.ConfigList(268).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(267).IndataValue = EditConfig_8.CValue
                    BigConfig_2500.ConfigList(269).IndataValue = EditConfig_11.CValue

                ' The ambient and connector temperature blocks start at 422 and 440, right after
                ' the maximum discharge current block. The connector block ends at 457.
                Case "环境温度过高"
                    ' Ambient temperature high, base 422, is one of the two late blocks that wrap
                    ' six edit values: 424, 425, 430, 431, 436 and 437. Its combo positions at
                    ' 422, 423, 428, 429, 434 and 435 are stored as is.
                    BigConfig_2500.ConfigList(422).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(423).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(424).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2500.ConfigList(426).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(425).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2500.ConfigList(427).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(428).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(429).IndataValue = ComboBox3.SelectedIndex
                    ' Index 430 = 422 + 8 is wrapped in Cuint16, and the write two lines down, 432
                    ' = 422 + 10, is not.
                    BigConfig_2500.ConfigList(430).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2500.ConfigList(432).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(431).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2500.ConfigList(433).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(434).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(435).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(436).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2500.ConfigList(438).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(437).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2500.ConfigList(439).IndataValue = EditConfig_11.CValue

                ' Connector temperature high, base 440 = 422 + 18, is the block with the highest
                ' base. Its wrapped slots are 442, 443, 448, 449, 454 and 455, and its last write
                ' is 457.
                Case "连接器温度过高"
                    BigConfig_2500.ConfigList(440).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2500.ConfigList(441).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2500.ConfigList(442).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2500.ConfigList(444).IndataValue = EditConfig_5.CValue
                    BigConfig_2500.ConfigList(443).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2500.ConfigList(445).IndataValue = EditConfig_0.CValue
                    BigConfig_2500.ConfigList(446).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2500.ConfigList(447).IndataValue = ComboBox3.SelectedIndex
                    ' Index 448 = 440 + 8 is wrapped. Index 450 (EditConfig_2) and 449
                    ' (EditConfig_1, wrapped) follow, keeping the +10-before-+9 order of every
                    ' block.
                    BigConfig_2500.ConfigList(448).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2500.ConfigList(450).IndataValue = EditConfig_2.CValue
                    BigConfig_2500.ConfigList(449).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2500.ConfigList(451).IndataValue = EditConfig_7.CValue
                    BigConfig_2500.ConfigList(452).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2500.ConfigList(453).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2500.ConfigList(454).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2500.ConfigList(456).IndataValue = EditConfig_9.CValue
                    BigConfig_2500.ConfigList(455).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2500.ConfigList(457).IndataValue = EditConfig_11.CValue

            End Select

        Catch ex As Exception
            ' Any exception in a case ends up here, for example an index past the end of
            ' ConfigList or a failed conversion of a control value. Writes made before the failure
            ' stay in ConfigList, so the block can be left partly updated. The message names only
            ' the form and this method, not the index that failed.
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region
End Class
