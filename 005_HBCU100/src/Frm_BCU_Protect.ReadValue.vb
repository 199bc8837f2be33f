Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the stored settings of the rule named by the form's Tag into the shared controls.
    ''' Every rule fills the same eighteen controls, in three groups of six: two combo boxes and
    ''' four value fields per group. The data comes from eighteen consecutive ConfigList entries.
    ''' Entry n goes to ComboBox1, n+1 to ComboBox2, n+2 to EditConfig_4, n+3 to EditConfig_6, n+4
    ''' to EditConfig_5 and n+5 to EditConfig_0. The next group starts at n+6 with ComboBox4/3 and
    ''' EditConfig_3/1/2/7, then at n+12 with ComboBox6/5 and EditConfig_10/8/9/11.
    ''' </summary>
    Private Sub ReadValue()
        ' Everything in the method sits in one Try, so the first assignment that throws skips
        ' every later line of the chosen case. No control is reset and nothing is retried, and
        ' after the message the method returns normally to its caller.
        Try
            ' ObjName is read once from Tag and is only compared after that. Nothing here writes
            ' Tag or ConfigList, so calling ReadValue twice with the same Tag loads the same block
            ' again from whatever ConfigList holds at the moment of the call.
            Dim ObjName As String
            ' CStr of a Nothing Tag gives an empty string, which matches no case.
            ObjName = CStr(Me.Tag)
            ' The Tag must equal one of these labels exactly. A Tag that matches no case leaves
            ' every control unchanged and gives no message.
            Select Case ObjName
                ' Base entry 0. The fixed blocks go in steps of 18: base = 18 × position, for
                ' example 36 for the third rule and 216 for the twelfth.
                Case "总电压过高"
                    ' SelectedIndex takes the stored value directly as the list position. The
                    ' value must be from -1 to the combo's item count minus one, or the assignment
                    ' throws. A value of -1 clears the selection rather than picking an item.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(0).IndataValue
                    ' The CType casts treat each combo field as a ComboBox. A field holding
                    ' another control type would make CType throw InvalidCastException and end the
                    ' load in the Catch. Setting SelectedIndex to a different value also raises
                    ' SelectedIndexChanged, so any handler on ComboBox1 or ComboBox2 runs before
                    ' the value fields below are filled.
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(1).IndataValue
                    ' In this rule EditConfig_4 gets entry n+2 without conversion; with n = 0 that
                    ' is entry 2. Only the temperature blocks wrap this slot in Cint16, so the
                    ' same field shows converted or unconverted data depending on which Tag was
                    ' loaded.
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(2).IndataValue
                    ' Entry n+4 is placed before n+3 on purpose: n+4 fills EditConfig_5 and n+3
                    ' fills EditConfig_6. Every case repeats this crossed pairing in all three
                    ' groups. A new rule copied from any block must keep it, or the two fields
                    ' swap.
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(4).IndataValue
                    ' With n = 0, EditConfig_6 takes entry 3. The same line reads 21 = 18 + 3 in
                    ' the next rule and 443 = 440 + 3 in the last block of the method. Each case
                    ' hard-codes its own copy of this offset.
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(3).IndataValue
                    ' EditConfig_0 closes the first group with entry n+5. No case passes it
                    ' through Cint16, the temperature rules included, so it shows the stored value
                    ' as loaded.
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(5).IndataValue

                    ' Second group of the rule: entries n+6 to n+11 fill ComboBox4, ComboBox3,
                    ' EditConfig_3, EditConfig_1, EditConfig_2 and EditConfig_7. ComboBox4 takes
                    ' the lower entry.
                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(6).IndataValue
                    ' ComboBox3 takes n+7. As with the first pair, a stored value outside -1 to
                    ' the item count minus one throws here. EditConfig_3, EditConfig_2,
                    ' EditConfig_1, EditConfig_7 and the whole third group then stay as they were.
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(7).IndataValue
                    ' EditConfig_3 takes n+8. It does in the second group what EditConfig_4 does
                    ' in the first: it is the slot that the temperature rules convert with Cint16.
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(8).IndataValue
                    ' The crossed pair returns: EditConfig_2 takes n+10 before EditConfig_1 takes
                    ' n+9. With n = 0 these are entries 10 and 9; with n = 54 they are 64 and 63.
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(10).IndataValue
                    ' In the temperature rules, EditConfig_1 is the other converted slot of the
                    ' second group, matching EditConfig_6 in the first group, even though it is
                    ' assigned after EditConfig_2.
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(9).IndataValue
                    ' EditConfig_7 takes n+11, the last entry of the second group; the third group
                    ' begins one entry later at n+12.
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(11).IndataValue

                    ' Third group: entries n+12 to n+17 fill ComboBox6, ComboBox5, EditConfig_10,
                    ' EditConfig_8, EditConfig_9 and EditConfig_11.
                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(12).IndataValue
                    ' ComboBox5 takes n+13 while ComboBox6 took n+12. This is the same reversed
                    ' numbering as ComboBox4 and ComboBox3, and the opposite of ComboBox1 and
                    ' ComboBox2.
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(13).IndataValue
                    ' EditConfig_10 takes n+14. This is the third-group slot that the temperature
                    ' rules convert, like EditConfig_4 and EditConfig_3 in the earlier groups.
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(14).IndataValue
                    ' A worked example of the crossed pair in the third group: EditConfig_9 reads
                    ' n+16, so for the fifth rule, base 72, it shows entry 88, and EditConfig_8
                    ' below shows 87.
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(16).IndataValue
                    ' EditConfig_8 takes n+15. In the temperature rules it is the third-group
                    ' partner of EditConfig_6 and EditConfig_1 that goes through Cint16.
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(15).IndataValue
                    ' EditConfig_11 takes n+17, here entry 17, the last of this block. The next
                    ' rule starts at 18, so no two blocks in the contiguous range share an entry.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(17).IndataValue
                ' Base entry 18 = 1 × 18.
                Case "总电压过低"
                    ' Each case begins by moving both first-group combos, so ComboBox1 and
                    ' ComboBox2 show this rule's choices even if a later line in the same case
                    ' throws.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(18).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(19).IndataValue
                    ' EditConfig_4 reads 20 = 18 + 2. Every field in every case reads its block
                    ' base plus a fixed offset; only the base differs from case to case.
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(20).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(22).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(21).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(23).IndataValue

                    ' ComboBox4 reads 24 = 18 + 6, the first entry of the second group.
                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(24).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(25).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(26).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(28).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(27).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(29).IndataValue

                    ' ComboBox6 reads 30 = 18 + 12, the first entry of the third group.
                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(30).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(31).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(32).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(34).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(33).IndataValue
                    ' Entry 35 = 18 + 17 ends the second rule, and the third rule's first read is
                    ' 36.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(35).IndataValue
                ' Base entry 36 = 2 × 18.
                Case "电芯压差过大"
                    ' For the third rule, ComboBox1 selects the item whose position equals entry
                    ' 36. A stored 2 selects the third item in the list, and a stored -1 leaves no
                    ' selection.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(36).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(37).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(38).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(40).IndataValue
                    ' Here EditConfig_6 reads 39 = 36 + 3 while EditConfig_5 above read 40 = 36 +
                    ' 4, the crossed pairing again.
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(39).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(41).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(42).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(43).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(44).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(46).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(45).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(47).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(48).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(49).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(50).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(52).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(51).IndataValue
                    ' The last read is 53 = 36 + 17, and the fourth rule starts exactly at 54.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(53).IndataValue

                ' Base entry 54 = 3 × 18.
                Case "电芯过压"
                    ' This method never changes the combos' item lists, so each rule's stored
                    ' indices are checked against the same item counts whichever Tag is loaded.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(54).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(55).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(56).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(58).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(57).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(59).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(60).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(61).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(62).IndataValue
                    ' EditConfig_2 reads 64 = 54 + 10, and EditConfig_1 next reads 63 = 54 + 9.
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(64).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(63).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(65).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(66).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(67).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(68).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(70).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(69).IndataValue
                    ' Entry 71 = 54 + 17 closes this block.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(71).IndataValue
                ' Base entry 72 = 4 × 18.
                Case "电芯欠压"
                    ' Base 72 gives ComboBox1 entry 72 and ComboBox2 entry 73. The first combo of
                    ' the next group reads 78 = 72 + 6.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(72).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(73).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(74).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(76).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(75).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(77).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(78).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(79).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(80).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(82).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(81).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(83).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(84).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(85).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(86).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(88).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(87).IndataValue
                    ' Entry 89 = 72 + 17 ends the last block before the first one that uses
                    ' Cint16.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(89).IndataValue

                ' Base entry 90 = 5 × 18. This is the first block whose n+2 and n+3 entries go
                ' through Cint16.
                Case "充电温度过高"
                    ' The combos of this rule still take their entries directly. Cint16 is applied
                    ' only to value fields and never to a SelectedIndex.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(90).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(91).IndataValue
                    ' In the absolute-temperature rules, only entries n+2 and n+3 of each group go
                    ' through Cint16, so they are shown as signed values. Entries n+4 and n+5 are
                    ' loaded as they are. The same pattern is used by the charge, discharge,
                    ' ambient and connector temperature cases.
                    EditConfig_4.CValue = Cint16(BigConfig_2500.ConfigList(92).IndataValue)
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(94).IndataValue
                    ' EditConfig_6 is converted while its crossed partner EditConfig_5 above is
                    ' not, so two of the four value fields in each group pass through Cint16.
                    EditConfig_6.CValue = Cint16(BigConfig_2500.ConfigList(93).IndataValue)
                    ' EditConfig_0 takes entry 95 = 90 + 5 as stored, with no conversion.
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(95).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(96).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(97).IndataValue
                    ' EditConfig_3 reads 98 = 90 + 8 through Cint16; it is the second-group
                    ' counterpart of entry 92 above.
                    EditConfig_3.CValue = Cint16(BigConfig_2500.ConfigList(98).IndataValue)
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(100).IndataValue
                    ' EditConfig_1 reads 99 = 90 + 9 through Cint16, while EditConfig_2 just above
                    ' took 100 without it.
                    EditConfig_1.CValue = Cint16(BigConfig_2500.ConfigList(99).IndataValue)
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(101).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(102).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(103).IndataValue
                    ' In the third group the converted pair is 104 = 90 + 14 for EditConfig_10 and
                    ' 105 = 90 + 15 for EditConfig_8.
                    EditConfig_10.CValue = Cint16(BigConfig_2500.ConfigList(104).IndataValue)
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(106).IndataValue
                    EditConfig_8.CValue = Cint16(BigConfig_2500.ConfigList(105).IndataValue)
                    ' Entry 107 = 90 + 17 ends the block unconverted, like every n+17 entry.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(107).IndataValue
                ' Base entry 108 = 6 × 18, with the same signed handling as the previous case.
                Case "充电温度过低"
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(108).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(109).IndataValue
                    ' Entry 110 = 108 + 2 goes through Cint16, just as 92 did in the block before.
                    EditConfig_4.CValue = Cint16(BigConfig_2500.ConfigList(110).IndataValue)
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(112).IndataValue
                    EditConfig_6.CValue = Cint16(BigConfig_2500.ConfigList(111).IndataValue)
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(113).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(114).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(115).IndataValue
                    ' EditConfig_3 reads 116 = 108 + 8 through Cint16.
                    EditConfig_3.CValue = Cint16(BigConfig_2500.ConfigList(116).IndataValue)
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(118).IndataValue
                    EditConfig_1.CValue = Cint16(BigConfig_2500.ConfigList(117).IndataValue)
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(119).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(120).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(121).IndataValue
                    EditConfig_10.CValue = Cint16(BigConfig_2500.ConfigList(122).IndataValue)
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(124).IndataValue
                    EditConfig_8.CValue = Cint16(BigConfig_2500.ConfigList(123).IndataValue)
                    ' Entry 125 = 108 + 17 closes this block; the next one begins at 126.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(125).IndataValue
                ' Base entry 126 = 7 × 18.
                Case "放电温度过高"
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(126).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(127).IndataValue
                    ' Entry 128 = 126 + 2 passes through Cint16, as does 129 two lines down; 130
                    ' and 131 are loaded as stored.
                    EditConfig_4.CValue = Cint16(BigConfig_2500.ConfigList(128).IndataValue)
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(130).IndataValue
                    EditConfig_6.CValue = Cint16(BigConfig_2500.ConfigList(129).IndataValue)
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(131).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(132).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(133).IndataValue
                    EditConfig_3.CValue = Cint16(BigConfig_2500.ConfigList(134).IndataValue)
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(136).IndataValue
                    EditConfig_1.CValue = Cint16(BigConfig_2500.ConfigList(135).IndataValue)
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(137).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(138).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(139).IndataValue
                    EditConfig_10.CValue = Cint16(BigConfig_2500.ConfigList(140).IndataValue)
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(142).IndataValue
                    EditConfig_8.CValue = Cint16(BigConfig_2500.ConfigList(141).IndataValue)
                    ' Entry 143 = 126 + 17 ends the block.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(143).IndataValue
                ' Base entry 144 = 8 × 18.
                Case "放电温度过低"
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(144).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(145).IndataValue
                    ' Entry 146 = 144 + 2 goes through Cint16, the same slot as in the three
                    ' temperature rules before it.
                    EditConfig_4.CValue = Cint16(BigConfig_2500.ConfigList(146).IndataValue)
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(148).IndataValue
                    EditConfig_6.CValue = Cint16(BigConfig_2500.ConfigList(147).IndataValue)
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(149).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(150).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(151).IndataValue
                    EditConfig_3.CValue = Cint16(BigConfig_2500.ConfigList(152).IndataValue)
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(154).IndataValue
                    ' EditConfig_1 reads 153 = 144 + 9 through Cint16, after EditConfig_2 took 154
                    ' as stored.
                    EditConfig_1.CValue = Cint16(BigConfig_2500.ConfigList(153).IndataValue)
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(155).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(156).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(157).IndataValue
                    EditConfig_10.CValue = Cint16(BigConfig_2500.ConfigList(158).IndataValue)
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(160).IndataValue
                    EditConfig_8.CValue = Cint16(BigConfig_2500.ConfigList(159).IndataValue)
                    ' Entry 161 = 144 + 17 ends this block; the next rule starts at 162.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(161).IndataValue

                ' Base entry 162 = 9 × 18.
                Case "温度差过大"
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(162).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(163).IndataValue
                    ' This rule and the next one load all entries without Cint16, unlike the
                    ' absolute-temperature rules. Their values are shown without the signed
                    ' conversion.
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(164).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(166).IndataValue
                    ' EditConfig_6 reads 165 = 162 + 3 unconverted, where the four blocks before
                    ' it used Cint16 at this slot.
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(165).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(167).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(168).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(169).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(170).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(172).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(171).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(173).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(174).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(175).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(176).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(178).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(177).IndataValue
                    ' Entry 179 = 162 + 17 ends the block.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(179).IndataValue

                ' Base entry 180 = 10 × 18.
                Case "温升过快"
                    ' Base 180 gives ComboBox1 entry 180. The 18 × position rule gives a block's
                    ' base only while that block lies inside the contiguous range ending at 269.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(180).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(181).IndataValue
                    ' EditConfig_4 reads 182 = 180 + 2 without conversion.
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(182).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(184).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(183).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(185).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(186).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(187).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(188).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(190).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(189).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(191).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(192).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(193).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(194).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(196).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(195).IndataValue
                    ' Entry 197 = 180 + 17 ends the block.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(197).IndataValue

                ' Base entry 198 = 11 × 18.
                Case "充电过流"
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(198).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(199).IndataValue
                    ' EditConfig_4 reads 200 = 198 + 2. None of the over-current blocks use
                    ' Cint16.
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(200).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(202).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(201).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(203).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(204).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(205).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(206).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(208).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(207).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(209).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(210).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(211).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(212).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(214).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(213).IndataValue
                    ' Entry 215 = 198 + 17 ends the charge over-current block.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(215).IndataValue

                ' Base entry 216 = 12 × 18. Its last entry is 233, the end of the contiguous range
                ' this method reads before jumping.
                Case "放电过流"
                    ' Base 216 gives ComboBox1 entry 216 and ComboBox2 entry 217.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(216).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(217).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(218).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(220).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(219).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(221).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(222).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(223).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(224).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(226).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(225).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(227).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(228).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(229).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(230).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(232).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(231).IndataValue
                    ' Entry 233 = 216 + 17 is the highest index the first twelve cases read. A
                    ' ConfigList of 234 entries is enough for them but not for the cases below.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(233).IndataValue

                ' The two EditConfig_12 lines come before this rule's block. If entry 470 cannot
                ' be read, the exception skips every block entry from 386 to 403, and those
                ' controls keep the values of the rule loaded before.
                Case "最大充电电流超限"
                    ' EditConfig_12 is filled only by the two maximum-current cases, from entries
                    ' 470 and 471, which lie outside their eighteen-entry blocks. No other case
                    ' assigns it or its CNumRightMove, so for other rules it keeps what it held
                    ' before.
                    EditConfig_12.CValue = BigConfig_2500.ConfigList(470).IndataValue
                    ' The value is assigned before CNumRightMove is set. The second
                    ' maximum-current case keeps the same order.
                    EditConfig_12.CNumRightMove = 20
                    ' The maximum-current rules start at entry 386 for charge and 404 for
                    ' discharge, not after entry 233. The case order here does not follow the
                    ' ConfigList order.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(386).IndataValue
                    ' ComboBox2 reads 387 = 386 + 1. From here on the block follows the same
                    ' offsets as every other rule.
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(387).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(388).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(390).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(389).IndataValue
                    ' EditConfig_0 reads 391 = 386 + 5.
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(391).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(392).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(393).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(394).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(396).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(395).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(397).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(398).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(399).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(400).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(402).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(401).IndataValue
                    ' Entry 403 = 386 + 17 ends the charge block, one entry before the discharge
                    ' block at 404.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(403).IndataValue
                ' Base entry 404 = 386 + 18, with its extra EditConfig_12 value at 471.
                Case "最大放电电流超限"
                    ' Entry 471 lies directly after 470, so the two extra values are adjacent even
                    ' though their blocks are 18 apart. This case needs ConfigList to reach at
                    ' least index 471.
                    EditConfig_12.CValue = BigConfig_2500.ConfigList(471).IndataValue
                    ' The same constant 20 as in the charge case is set each time this rule loads,
                    ' after the value.
                    EditConfig_12.CNumRightMove = 20
                    ' The discharge block then starts at 404 with ComboBox1.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(404).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(405).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(406).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(408).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(407).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(409).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(410).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(411).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(412).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(414).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(413).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(415).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(416).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(417).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(418).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(420).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(419).IndataValue
                    ' Entry 421 = 404 + 17 ends the block; the ambient block begins at 422.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(421).IndataValue

                ' Base entry 234 = 13 × 18. It follows the discharge over-current block even
                ' though it appears after the maximum-current cases here.
                Case "SOC低"
                    ' ComboBox1 reads 234 = 13 × 18, so the 18-step formula from the first case
                    ' still gives this base.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(234).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(235).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(236).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(238).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(237).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(239).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(240).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(241).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(242).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(244).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(243).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(245).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(246).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(247).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(248).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(250).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(249).IndataValue
                    ' Entry 251 = 234 + 17 ends the block.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(251).IndataValue

                ' Base entry 252 = 14 × 18. Its last entry is 269. Entries 270 to 385 are not read
                ' by this method.
                Case "绝缘阻值低"
                    ' Base 252 = 234 + 18 gives ComboBox1 entry 252.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(252).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(253).IndataValue
                    EditConfig_4.CValue = BigConfig_2500.ConfigList(254).IndataValue
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(256).IndataValue
                    EditConfig_6.CValue = BigConfig_2500.ConfigList(255).IndataValue
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(257).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(258).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(259).IndataValue
                    EditConfig_3.CValue = BigConfig_2500.ConfigList(260).IndataValue
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(262).IndataValue
                    EditConfig_1.CValue = BigConfig_2500.ConfigList(261).IndataValue
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(263).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(264).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(265).IndataValue
                    EditConfig_10.CValue = BigConfig_2500.ConfigList(266).IndataValue
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(268).IndataValue
                    EditConfig_8.CValue = BigConfig_2500.ConfigList(267).IndataValue
                    ' Entry 269 = 252 + 17 is the last entry of the contiguous range.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(269).IndataValue
                ' Base entry 422 = 404 + 18. The n+2 and n+3 entries of each group go through
                ' Cint16.
                Case "环境温度过高"
                    ' As in the other temperature rules, the combos here read their entries
                    ' directly. Only 424, 425, 430, 431, 436 and 437 go through Cint16.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(422).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(423).IndataValue
                    EditConfig_4.CValue = Cint16(BigConfig_2500.ConfigList(424).IndataValue)
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(426).IndataValue
                    EditConfig_6.CValue = Cint16(BigConfig_2500.ConfigList(425).IndataValue)
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(427).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(428).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(429).IndataValue
                    ' EditConfig_3 reads 430 = 422 + 8 through Cint16.
                    EditConfig_3.CValue = Cint16(BigConfig_2500.ConfigList(430).IndataValue)
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(432).IndataValue
                    EditConfig_1.CValue = Cint16(BigConfig_2500.ConfigList(431).IndataValue)
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(433).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(434).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(435).IndataValue
                    EditConfig_10.CValue = Cint16(BigConfig_2500.ConfigList(436).IndataValue)
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(438).IndataValue
                    EditConfig_8.CValue = Cint16(BigConfig_2500.ConfigList(437).IndataValue)
                    ' Entry 439 = 422 + 17 ends the block; the connector block begins at 440.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(439).IndataValue
                ' Base entry 440 = 422 + 18, ending at 457, with the same signed handling as the
                ' ambient block.
                Case "连接器温度过高"
                    ' ComboBox1 reads 440, the highest base of any case.
                    CType(ComboBox1, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(440).IndataValue
                    CType(ComboBox2, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(441).IndataValue
                    ' Entry 442 = 440 + 2 goes through Cint16.
                    EditConfig_4.CValue = Cint16(BigConfig_2500.ConfigList(442).IndataValue)
                    EditConfig_5.CValue = BigConfig_2500.ConfigList(444).IndataValue
                    EditConfig_6.CValue = Cint16(BigConfig_2500.ConfigList(443).IndataValue)
                    EditConfig_0.CValue = BigConfig_2500.ConfigList(445).IndataValue

                    CType(ComboBox4, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(446).IndataValue
                    CType(ComboBox3, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(447).IndataValue
                    EditConfig_3.CValue = Cint16(BigConfig_2500.ConfigList(448).IndataValue)
                    EditConfig_2.CValue = BigConfig_2500.ConfigList(450).IndataValue
                    EditConfig_1.CValue = Cint16(BigConfig_2500.ConfigList(449).IndataValue)
                    EditConfig_7.CValue = BigConfig_2500.ConfigList(451).IndataValue

                    CType(ComboBox6, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(452).IndataValue
                    CType(ComboBox5, ComboBox).SelectedIndex = BigConfig_2500.ConfigList(453).IndataValue
                    ' EditConfig_10 reads 454 = 440 + 14 through Cint16, and EditConfig_8 two
                    ' lines down reads 455.
                    EditConfig_10.CValue = Cint16(BigConfig_2500.ConfigList(454).IndataValue)
                    EditConfig_9.CValue = BigConfig_2500.ConfigList(456).IndataValue
                    EditConfig_8.CValue = Cint16(BigConfig_2500.ConfigList(455).IndataValue)
                    ' Entry 457 = 440 + 17 is the highest index in any eighteen-entry block. Only
                    ' the extra EditConfig_12 values at 470 and 471 lie above it.
                    EditConfig_11.CValue = BigConfig_2500.ConfigList(457).IndataValue
            End Select
        Catch ex As Exception
            ' Any exception ends the load at the failing line and shows only this message.
            ' Controls assigned before that line keep their new values. Controls after it keep
            ' whatever they showed before, so the screen can mix two states. An out-of-range
            ' ConfigList index or a SelectedIndex outside -1 to Items.Count-1 both end up here.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
End Class
