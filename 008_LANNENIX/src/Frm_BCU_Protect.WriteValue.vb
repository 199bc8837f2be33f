Partial Public Class Frm_BCU_Protect
    Inherits System.Windows.Forms.Form

#Region "自定窗体变量"

#End Region

#Region "自定义函数"

    ''' <summary>
    ''' 写配置信息
    ''' </summary>
    Private Sub WriteValue()
        ' Each case fills one fault's 18 consecutive ConfigList slots from a base index. Each of
        ' the three alarm levels gets six slots, and level k (0 to 2) starts at base + 6k. Within
        ' a level, +0 and +1 take the two combo boxes' SelectedIndex, and +2 to +5 take four edit
        ' boxes' CValue. Example: "单体欠压" has base 72, so its level 2 starts at 78 and EditConfig_2
        ' lands at 78 + 4 = 82. The same six combo boxes and twelve edit boxes serve every fault;
        ' only the base changes.
        Dim str As String, ex As Exception
        ' The whole Select runs inside this Try. An exception partway through a case leaves that
        ' fault's earlier slots already assigned and its later slots untouched, and the notice
        ' below is the only report.
        Try
            ' The form's Tag picks the fault. A Tag that is Nothing, or text that matches none of
            ' the labels below, selects no case, so nothing is written and no notice appears.
            ' Renaming a label or the Tag text on one side only silently turns that fault's write
            ' into a no-op.
            str = CType(Me.Tag, String)
            ' Source order of the cases does not follow base order. The thirteen faults from
            ' "总电压过高" to "放电过流" use bases 0 to 216 in steps of 18. "SOC低", "SOH低" and "绝缘阻值低" use
            ' 234, 252 and 270. The two current-limit faults use 420 and 438, and the two
            ' high-voltage temperature faults use 456 and 486. A new case needs a base whose 18
            ' slots overlap none of these.
            Select Case str
                ' Base 0, so level 1 is slots 0 to 5, level 2 is 6 to 11 and level 3 is 12 to 17.
                Case "总电压过高"
                    ' SelectedIndex is -1 when a combo box has nothing selected, and that -1 is
                    ' the value assigned here.
                    BigConfig_2700.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
                    ' ComboBox2 always feeds offset +1 of level 1, so here it lands in slot 1, and
                    ' in the next case (base 18) the same control lands in slot 19.
                    BigConfig_2700.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
                    ' The four edit boxes of a level are not written in slot order. The second
                    ' line goes to +4 and the third to +3, so lining a control up with a slot by
                    ' its position in this list gives the wrong slot. Every level of every case
                    ' keeps this +2, +4, +3, +5 order.
                    BigConfig_2700.ConfigList(2).IndataValue = EditConfig_4.CValue
                    ' Offset +4 of level 1 is slot 4 at base 0. For "单体欠压" (base 72) the same
                    ' EditConfig_5 value would go to 72 + 4 = 76.
                    BigConfig_2700.ConfigList(4).IndataValue = EditConfig_5.CValue
                    ' Assigning +4 before +3 changes no final value, because each line writes a
                    ' different slot. Only an exception thrown between these two lines would leave
                    ' slot 4 set and slot 3 holding its previous value.
                    BigConfig_2700.ConfigList(3).IndataValue = EditConfig_6.CValue
                    ' EditConfig_0 closes level 1 at offset +5, so slot 5 here is the last slot
                    ' before level 2 begins at 6.
                    BigConfig_2700.ConfigList(5).IndataValue = EditConfig_0.CValue

                    ' Level 2 starts at base + 6. Here the higher-numbered combo box, ComboBox4,
                    ' goes to +0 and ComboBox3 goes to +1, the reverse of level 1's numbering. The
                    ' edit boxes descend the same way: EditConfig_3, _2 and _1 go to +2, +4 and
                    ' +3, and EditConfig_7 goes to +5.
                    BigConfig_2700.ConfigList(6).IndataValue = ComboBox4.SelectedIndex
                    ' ComboBox3 fills offset +1 of level 2, which is slot 7 at base 0 and slot 25
                    ' at base 18.
                    BigConfig_2700.ConfigList(7).IndataValue = ComboBox3.SelectedIndex
                    ' At level 2, offset +2 is base + 8. EditConfig_3 therefore reaches slot 8
                    ' here and slot 98 in "充电温度过高" (base 90).
                    BigConfig_2700.ConfigList(8).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(10).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(9).IndataValue = EditConfig_1.CValue
                    ' EditConfig_7 ends level 2 at base + 11, which is slot 11 here. Level 3 then
                    ' starts one slot later, at 12.
                    BigConfig_2700.ConfigList(11).IndataValue = EditConfig_7.CValue

                    ' Level 3 starts at base + 12. ComboBox6 goes to +0 and ComboBox5 to +1.
                    ' EditConfig_10, _9 and _8 go to +2, +4 and +3, and EditConfig_11 goes to +5.
                    ' All twenty cases repeat this control-to-offset pattern, so any change to it
                    ' has to be made in every case.
                    BigConfig_2700.ConfigList(12).IndataValue = ComboBox6.SelectedIndex
                    ' ComboBox5 takes base + 13, so it lands in slot 13 here and slot 283 in
                    ' "绝缘阻值低" (base 270).
                    BigConfig_2700.ConfigList(13).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(14).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(16).IndataValue = EditConfig_9.CValue
                    ' EditConfig_8 goes to base + 15 and EditConfig_9 to base + 16, one slot
                    ' higher, although EditConfig_9 is assigned first.
                    BigConfig_2700.ConfigList(15).IndataValue = EditConfig_8.CValue
                    ' Slot 17 is the last slot for base 0. The next fault's 18 slots start
                    ' immediately at 18, so no gap separates the two.
                    BigConfig_2700.ConfigList(17).IndataValue = EditConfig_11.CValue
                    ' Exit Select jumps straight to End Select. In Visual Basic a Case never falls
                    ' into the next one, so no later case's writes run after this fault.
                    Exit Select

                ' Base 18 = 1 × 18. Slots 18 to 35 are filled: level 1 at 18, level 2 at 24, level
                ' 3 at 30.
                Case "总电压过低"
                    BigConfig_2700.ConfigList(18).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(19).IndataValue = ComboBox2.SelectedIndex
                    ' Offset +2 of level 1 gives 18 + 2 = 20, so EditConfig_4 lands here, two
                    ' slots past this fault's first combo slot.
                    BigConfig_2700.ConfigList(20).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(22).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(21).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(23).IndataValue = EditConfig_0.CValue

                    ' Level 2 starts at 18 + 6 = 24. ComboBox4 takes 24 and ComboBox3 takes 25.
                    BigConfig_2700.ConfigList(24).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(25).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(26).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(28).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(27).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(29).IndataValue = EditConfig_7.CValue

                    ' Level 3 starts at 18 + 12 = 30. EditConfig_11 at 30 + 5 = 35 is this fault's
                    ' last slot, right before "单体压差过大" begins at 36.
                    BigConfig_2700.ConfigList(30).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(31).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(32).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(34).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(33).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(35).IndataValue = EditConfig_11.CValue
                    ' Leaving here means a single call writes at most one fault's 18 slots, and
                    ' every other fault's slots keep their values.
                    Exit Select

                ' Base 36 = 2 × 18, covering slots 36 to 53. Level 2 starts at 42 and level 3 at
                ' 48.
                Case "单体压差过大"
                    BigConfig_2700.ConfigList(36).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(37).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(38).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(40).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(39).IndataValue = EditConfig_6.CValue
                    ' EditConfig_0 at offset +5 gives 36 + 5 = 41, the final slot of level 1 for
                    ' this fault.
                    BigConfig_2700.ConfigList(41).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(42).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(43).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(44).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(46).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(45).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(47).IndataValue = EditConfig_7.CValue

                    ' Level 3 here begins at 36 + 12 = 48. ComboBox6 takes 48 and ComboBox5 takes
                    ' 49.
                    BigConfig_2700.ConfigList(48).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(49).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(50).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(52).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(51).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(53).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 54 = 3 × 18, giving slots 54 to 71. Levels start at 54, 60 and 66.
                Case "单体过压"
                    BigConfig_2700.ConfigList(54).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(55).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(56).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(58).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(57).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(59).IndataValue = EditConfig_0.CValue

                    ' Level 2 at 54 + 6 = 60. The four edit values then fill 62, 64, 63 and 65, in
                    ' that order.
                    BigConfig_2700.ConfigList(60).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(61).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(62).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(64).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(63).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(65).IndataValue = EditConfig_7.CValue

                    BigConfig_2700.ConfigList(66).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(67).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(68).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(70).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(69).IndataValue = EditConfig_8.CValue
                    ' EditConfig_11 at 66 + 5 = 71 is the last slot before "单体欠压" starts at 72.
                    BigConfig_2700.ConfigList(71).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 72 = 4 × 18, giving slots 72 to 89. Level 3 starts at 84, and EditConfig_11
                ' ends it at 89.
                Case "单体欠压"
                    BigConfig_2700.ConfigList(72).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(73).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(74).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(76).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(75).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(77).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(78).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(79).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(80).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(82).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(81).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(83).IndataValue = EditConfig_7.CValue

                    ' 72 + 12 = 84 for the first combo slot of level 3. The edit values of this
                    ' level land at 86, 88, 87 and 89.
                    BigConfig_2700.ConfigList(84).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(85).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(86).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(88).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(87).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(89).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 90 = 5 × 18, giving slots 90 to 107. This is the first case listed whose +2
                ' and +3 values pass through Cuint16.
                Case "充电温度过高"
                    BigConfig_2700.ConfigList(90).IndataValue = ComboBox1.SelectedIndex
                    ' The two combo slots, 90 and 91, take SelectedIndex directly, just as in the
                    ' non-temperature faults. Only the edit-box values are treated differently
                    ' here.
                    BigConfig_2700.ConfigList(91).IndataValue = ComboBox2.SelectedIndex
                    ' In this case and in "充电温度过低", "放电温度过高", "放电温度过低", "高压箱温度高" and "高压连接器温度高",
                    ' the values for +2 and +3 of every level go through Cuint16 first. The values
                    ' for +4 and +5 are stored as CValue returns them. "温度差过大" and "温升过快" pass
                    ' every value through unchanged, so a case copied as a template carries its
                    ' own treatment of +2 and +3 with it.
                    BigConfig_2700.ConfigList(92).IndataValue = Cuint16(EditConfig_4.CValue)
                    ' Slot 94 (+4) takes the raw CValue even though it sits between two wrapped
                    ' lines. Which values are wrapped depends on the slot offset, not on the
                    ' line's position in the list.
                    BigConfig_2700.ConfigList(94).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(93).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2700.ConfigList(95).IndataValue = EditConfig_0.CValue

                    ' Level 2 at 90 + 6 = 96. The wrapped values go to 98 and 99, and the raw ones
                    ' to 100 and 101.
                    BigConfig_2700.ConfigList(96).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(97).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(98).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2700.ConfigList(100).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(99).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2700.ConfigList(101).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 90 + 12 = 102. Cuint16 results land at 104 and 105, and raw
                    ' values at 106 and 107.
                    BigConfig_2700.ConfigList(102).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(103).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(104).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2700.ConfigList(106).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(105).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2700.ConfigList(107).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 108 = 6 × 18, giving slots 108 to 125. Levels start at 108, 114 and 120.
                Case "充电温度过低"
                    BigConfig_2700.ConfigList(108).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(109).IndataValue = ComboBox2.SelectedIndex
                    ' Slots 110 (+2) and 111 (+3) receive Cuint16 results, while 112 and 113 get
                    ' CValue unchanged.
                    BigConfig_2700.ConfigList(110).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2700.ConfigList(112).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(111).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2700.ConfigList(113).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(114).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(115).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(116).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2700.ConfigList(118).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(117).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2700.ConfigList(119).IndataValue = EditConfig_7.CValue

                    ' Level 3 begins at 108 + 12 = 120. EditConfig_11 ends this fault at slot 125.
                    BigConfig_2700.ConfigList(120).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(121).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(122).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2700.ConfigList(124).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(123).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2700.ConfigList(125).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 126 = 7 × 18, giving slots 126 to 143. Wrapped slots are 128, 129, 134,
                ' 135, 140 and 141.
                Case "放电温度过高"
                    BigConfig_2700.ConfigList(126).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(127).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(128).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2700.ConfigList(130).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(129).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2700.ConfigList(131).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(132).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(133).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(134).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2700.ConfigList(136).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(135).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2700.ConfigList(137).IndataValue = EditConfig_7.CValue

                    ' 126 + 12 = 138 starts level 3. The last slot, 143, goes to EditConfig_11
                    ' unwrapped.
                    BigConfig_2700.ConfigList(138).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(139).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(140).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2700.ConfigList(142).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(141).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2700.ConfigList(143).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 144 = 8 × 18, giving slots 144 to 161. Level 2 starts at 150 and level 3 at
                ' 156.
                Case "放电温度过低"
                    BigConfig_2700.ConfigList(144).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(145).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(146).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2700.ConfigList(148).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(147).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2700.ConfigList(149).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(150).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(151).IndataValue = ComboBox3.SelectedIndex
                    ' Offset +2 of level 2 is 144 + 8 = 152. It is wrapped, as is 153, while 154
                    ' and 155 are not.
                    BigConfig_2700.ConfigList(152).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2700.ConfigList(154).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(153).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2700.ConfigList(155).IndataValue = EditConfig_7.CValue

                    BigConfig_2700.ConfigList(156).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(157).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(158).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2700.ConfigList(160).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(159).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2700.ConfigList(161).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 162 = 9 × 18, giving slots 162 to 179. Unlike slots 146 and 147 in the case
                ' above, slots 164 and 165 take CValue with no Cuint16 call.
                Case "温度差过大"
                    BigConfig_2700.ConfigList(162).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(163).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(164).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(166).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(165).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(167).IndataValue = EditConfig_0.CValue

                    ' Level 2 at 162 + 6 = 168. The edit values fill 170, 172, 171 and 173.
                    BigConfig_2700.ConfigList(168).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(169).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(170).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(172).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(171).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(173).IndataValue = EditConfig_7.CValue

                    BigConfig_2700.ConfigList(174).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(175).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(176).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(178).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(177).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(179).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 180 = 10 × 18, giving slots 180 to 197. Levels start at 180, 186 and 192.
                Case "温升过快"
                    BigConfig_2700.ConfigList(180).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(181).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(182).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(184).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(183).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(185).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(186).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(187).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(188).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(190).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(189).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(191).IndataValue = EditConfig_7.CValue

                    ' 180 + 12 = 192 for level 3. EditConfig_11 ends this fault at 197, just
                    ' before "充电过流" at 198.
                    BigConfig_2700.ConfigList(192).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(193).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(194).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(196).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(195).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(197).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 198 = 11 × 18, giving slots 198 to 215. Level 2 starts at 204 and level 3
                ' at 210.
                Case "充电过流"
                    BigConfig_2700.ConfigList(198).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(199).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(200).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(202).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(201).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(203).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(204).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(205).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(206).IndataValue = EditConfig_3.CValue
                    ' EditConfig_2 goes to offset +4 of level 2: 198 + 6 + 4 = 208.
                    BigConfig_2700.ConfigList(208).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(207).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(209).IndataValue = EditConfig_7.CValue

                    BigConfig_2700.ConfigList(210).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(211).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(212).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(214).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(213).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(215).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 216 = 12 × 18, giving slots 216 to 233. This is the last of the evenly
                ' spaced faults that begin at base 0.
                Case "放电过流"
                    BigConfig_2700.ConfigList(216).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(217).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(218).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(220).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(219).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(221).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(222).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(223).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(224).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(226).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(225).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(227).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 216 + 12 = 228. Its +5 value goes to 233, after which "SOC低"
                    ' takes over at 234.
                    BigConfig_2700.ConfigList(228).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(229).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(230).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(232).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(231).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(233).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' This fault starts at 420, not at the next free slot after "放电过流". 420 + 17 = 437
                ' is its last slot, and "最大放电电流超限" follows directly at 438.
                Case "最大充电电流超限"
                    ' Level 1 of this fault covers 420 to 425. Both combo boxes write 420 and 421,
                    ' and the edit values write 422 to 425.
                    BigConfig_2700.ConfigList(420).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(421).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(422).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(424).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(423).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(425).IndataValue = EditConfig_0.CValue

                    ' Level 2 at 420 + 6 = 426. EditConfig_3, _2, _1 and _7 fill 428, 430, 429 and
                    ' 431.
                    BigConfig_2700.ConfigList(426).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(427).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(428).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(430).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(429).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(431).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 420 + 12 = 432, with EditConfig_11 reaching 437.
                    BigConfig_2700.ConfigList(432).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(433).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(434).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(436).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(435).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(437).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 438 = 420 + 18, giving slots 438 to 455. The next base written, 456,
                ' belongs to "高压箱温度高".
                Case "最大放电电流超限"
                    BigConfig_2700.ConfigList(438).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(439).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(440).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(442).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(441).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(443).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(444).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(445).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(446).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(448).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(447).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(449).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 438 + 12 = 450. The edit values land at 452, 454, 453 and 455.
                    BigConfig_2700.ConfigList(450).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(451).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(452).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(454).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(453).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(455).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' "SOC低" takes base 234, the slot right after "放电过流" ends at 233, although it is
                ' listed after the current-limit cases. "SOH低" and "绝缘阻值低" follow at 252 and 270,
                ' ending at 287.
                Case "SOC低"
                    ' Slot 234 = 13 × 18, so this fault continues the even 18-slot spacing of the
                    ' first thirteen.
                    BigConfig_2700.ConfigList(234).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(235).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(236).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(238).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(237).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(239).IndataValue = EditConfig_0.CValue

                    ' Level 2 at 234 + 6 = 240. ComboBox4 and ComboBox3 take 240 and 241.
                    BigConfig_2700.ConfigList(240).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(241).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(242).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(244).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(243).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(245).IndataValue = EditConfig_7.CValue

                    BigConfig_2700.ConfigList(246).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(247).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(248).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(250).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(249).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(251).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 252 = 14 × 18, giving slots 252 to 269. Levels start at 252, 258 and 264.
                Case "SOH低"
                    BigConfig_2700.ConfigList(252).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(253).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(254).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(256).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(255).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(257).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(258).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(259).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(260).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(262).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(261).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(263).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 252 + 12 = 264. EditConfig_11 ends at 269, one before "绝缘阻值低" at
                    ' 270.
                    BigConfig_2700.ConfigList(264).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(265).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(266).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(268).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(267).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(269).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 270 = 15 × 18, giving slots 270 to 287. No case in this method writes slots
                ' 288 to 419, so their values come only from elsewhere.
                Case "绝缘阻值低"
                    BigConfig_2700.ConfigList(270).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(271).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(272).IndataValue = EditConfig_4.CValue
                    BigConfig_2700.ConfigList(274).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(273).IndataValue = EditConfig_6.CValue
                    BigConfig_2700.ConfigList(275).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(276).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(277).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(278).IndataValue = EditConfig_3.CValue
                    BigConfig_2700.ConfigList(280).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(279).IndataValue = EditConfig_1.CValue
                    BigConfig_2700.ConfigList(281).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 270 + 12 = 282. EditConfig_11 writes 287, the highest slot of the
                    ' evenly spaced block.
                    BigConfig_2700.ConfigList(282).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(283).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(284).IndataValue = EditConfig_10.CValue
                    BigConfig_2700.ConfigList(286).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(285).IndataValue = EditConfig_8.CValue
                    BigConfig_2700.ConfigList(287).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' "高压箱温度高" fills 456 to 473. The next case starts at 486, so this method writes
                ' nothing to 474 to 485.
                Case "高压箱温度高"
                    ' Base 456 = 438 + 18, directly after "最大放电电流超限" ends at 455. Like the charge
                    ' and discharge temperature cases, it wraps the +2 and +3 values.
                    BigConfig_2700.ConfigList(456).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(457).IndataValue = ComboBox2.SelectedIndex
                    ' Slot 458 (+2) and slot 459 (+3) take Cuint16 results. Slots 460 and 461 keep
                    ' CValue as returned.
                    BigConfig_2700.ConfigList(458).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2700.ConfigList(460).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(459).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2700.ConfigList(461).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(462).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(463).IndataValue = ComboBox3.SelectedIndex
                    BigConfig_2700.ConfigList(464).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2700.ConfigList(466).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(465).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2700.ConfigList(467).IndataValue = EditConfig_7.CValue

                    ' Level 3 at 456 + 12 = 468. The wrapped values go to 470 and 471.
                    BigConfig_2700.ConfigList(468).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(469).IndataValue = ComboBox5.SelectedIndex
                    BigConfig_2700.ConfigList(470).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2700.ConfigList(472).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(471).IndataValue = Cuint16(EditConfig_8.CValue)
                    BigConfig_2700.ConfigList(473).IndataValue = EditConfig_11.CValue
                    Exit Select

                ' Base 486 gives slots 486 to 503, the highest index this method writes.
                ' ConfigList must reach index 503 for this case to complete.
                Case "高压连接器温度高"
                    ' Base 486 = 456 + 30. Levels start at 486, 492 and 498.
                    BigConfig_2700.ConfigList(486).IndataValue = ComboBox1.SelectedIndex
                    BigConfig_2700.ConfigList(487).IndataValue = ComboBox2.SelectedIndex
                    BigConfig_2700.ConfigList(488).IndataValue = Cuint16(EditConfig_4.CValue)
                    BigConfig_2700.ConfigList(490).IndataValue = EditConfig_5.CValue
                    BigConfig_2700.ConfigList(489).IndataValue = Cuint16(EditConfig_6.CValue)
                    BigConfig_2700.ConfigList(491).IndataValue = EditConfig_0.CValue

                    BigConfig_2700.ConfigList(492).IndataValue = ComboBox4.SelectedIndex
                    BigConfig_2700.ConfigList(493).IndataValue = ComboBox3.SelectedIndex
                    ' Level 2's +2 is 486 + 8 = 494. It is wrapped along with 495, while 496 and
                    ' 497 are not.
                    BigConfig_2700.ConfigList(494).IndataValue = Cuint16(EditConfig_3.CValue)
                    BigConfig_2700.ConfigList(496).IndataValue = EditConfig_2.CValue
                    BigConfig_2700.ConfigList(495).IndataValue = Cuint16(EditConfig_1.CValue)
                    BigConfig_2700.ConfigList(497).IndataValue = EditConfig_7.CValue

                    BigConfig_2700.ConfigList(498).IndataValue = ComboBox6.SelectedIndex
                    BigConfig_2700.ConfigList(499).IndataValue = ComboBox5.SelectedIndex
                    ' Level 3's +2 is 486 + 14 = 500, and its +3 is 501. Both go through Cuint16.
                    BigConfig_2700.ConfigList(500).IndataValue = Cuint16(EditConfig_10.CValue)
                    BigConfig_2700.ConfigList(502).IndataValue = EditConfig_9.CValue
                    BigConfig_2700.ConfigList(501).IndataValue = Cuint16(EditConfig_8.CValue)
                    ' Slot 503 is written last in this case. An exception on any earlier line of
                    ' the case skips this assignment, and slot 503 keeps its previous value.
                    BigConfig_2700.ConfigList(503).IndataValue = EditConfig_11.CValue
                    ' After this exit the Try block ends with no exception, so the notice in the
                    ' Catch block is not shown.
                    Exit Select
            End Select
        Catch ex
            ' Catch ex reuses the local declared at the top. The notice shows only the form title
            ' and the method name, not the exception. WriteValue then returns normally, so a
            ' caller gets the same result whether the write finished or not.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#End Region

End Class
