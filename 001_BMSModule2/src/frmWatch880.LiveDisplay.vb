Partial Public Class frmWatch880
    Inherits Form

    ''' <summary>
    ''' Each Timer1 tick redraws the whole page from the shared real-time arrays and configuration
    ''' lists. It takes one of two branches: an offline branch that blanks every indicator and
    ''' disables the commands, or a live branch that reads bits of RealTimeByteData and words of
    ''' RealTimeData. Frozen values from the last good tick are never left on screen. Timer1 is
    ''' enabled in frmWatch_Load, so the first tick comes after the captions and flags there are
    ''' set. All of this runs on the UI thread, so the click handlers cannot interleave with a
    ''' redraw.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The page shows live data only when both error flags are clear and the configured
        ' controller name matches the monitored one. Otherwise everything is blanked, even if
        ' communication itself works, so data from a different controller type is never drawn with
        ' this layout.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Or Not NorleNix.Common.ContrConfigName = NorleNix.Common.ContrMonitorName Then

            ' c1 is the same image the live branch uses when a supply bit is clear, so offline
            ' both supply LEDs look like no voltage.
            PicLed1.Image = My.Resources.c1
            PicLed3.Image = My.Resources.c1
            ' Offline, neither of these two LEDs is lit. On a live tick, bit 8 of element 0 always
            ' lights exactly one of them, so two grey LEDs appear only here.
            PictureBox29.Image = My.Resources.LED_Gray
            PictureBox30.Image = My.Resources.LED_Gray
            ' All four breaker lamps are hidden together, which matches the open breaker pictures
            ' set just after them.
            Led1.Visible = False
            Led2.Visible = False
            LedB1.Visible = False
            LedB2.Visible = False
            ' The upper breakers get the 开关_竖上开 image and the lower ones 开关_竖下开. These are the
            ' same pictures the live branch shows when a closed bit is clear.
            PM1.Image = My.Resources.开关_竖上开
            PB1.Image = My.Resources.开关_竖上开
            PM2.Image = My.Resources.开关_竖下开
            PB2.Image = My.Resources.开关_竖下开
            ' The role captions are hidden and their text is reset, so no role from the last valid
            ' tick is left in them when they are shown again.
            Label52.Visible = False
            Label51.Visible = False
            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)
            ' These controls stay disabled while offline. The Else branch turns them back on only
            ' on a tick with valid data.
            Button11.Enabled = False
            Button12.Enabled = False
            ' Offline, both breaker group boxes are disabled. On a live tick, exactly one of them
            ' is enabled, depending on the bypass bit.
            GroupBoxMain.Enabled = False
            GroupBoxBypass.Enabled = False
            Button14.Enabled = False
            Button21.Enabled = False
            ButtonG1Start.Enabled = False
            ButtonG1Stop.Enabled = False
            ButtonG2Start.Enabled = False
            ButtonG2Stop.Enabled = False
            ButtonMB.Enabled = False
            Button18.Enabled = False
            ' These two panels are hidden only here. The live branch shows them again on every
            ' tick.
            Panel3.Visible = False
            Panel4.Visible = False
            ' All four status labels get the same placeholder, so none of the timer suffixes built
            ' on the live branch survives a dropout.
            lbl_Status_S1.Text = "  - - -"
            lbl_Status_S2.Text = "  - - -"
            lbl_Status_Gen.Text = "  - - -"
            lbl_Status_ATS.Text = "  - - -"

            '可编程输入
            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            ' Offline, the input captions fall back to the generic numbered names from UseStr. The
            ' function names shown on the live branch come from BigConfig_3000, which this branch
            ' does not read.
            LabelIn2.Text = GetStr(UseStr.可编程输入口2)
            LabelIn3.Text = GetStr(UseStr.可编程输入口3)
            LabelIn4.Text = GetStr(UseStr.可编程输入口4)
            LabelIn5.Text = GetStr(UseStr.可编程输入口5)
            LabelIn6.Text = GetStr(UseStr.可编程输入口6)
            LabelIn7.Text = GetStr(UseStr.可编程输入口7)
            LabelIn8.Text = GetStr(UseStr.可编程输入口8)

            ' The four breaker-state captions get the same UseStr text on both branches, so they
            ' do not depend on the connection state.
            LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
            LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)
            LabelInS1Bypass.Text = GetStr(UseStr.旁路S1开关合闸状态)
            LabelInS2Bypass.Text = GetStr(UseStr.旁路S2开关合闸状态)

            ' Every child of Panel5 must be a PictureBox. The typed loop variable throws
            ' InvalidCastException on any other control.
            For Each itme As PictureBox In Me.Panel5.Controls
                ' Every picture in Panel5 gets the same image, whatever state it showed on the
                ' last valid tick.
                itme.Image = My.Resources.开关_断
            Next

            '可编程输出
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            ' Like the inputs, the output captions revert to the generic numbered names, because
            ' the configured functions from BigConfig_3200 are read only on the live branch.
            LabelOut2.Text = GetStr(UseStr.可编程输出口2)
            LabelOut3.Text = GetStr(UseStr.可编程输出口3)
            LabelOut4.Text = GetStr(UseStr.可编程输出口4)
            LabelOut5.Text = GetStr(UseStr.可编程输出口5)
            LabelOut6.Text = GetStr(UseStr.可编程输出口6)
            LabelOut7.Text = GetStr(UseStr.可编程输出口7)
            LabelOut8.Text = GetStr(UseStr.可编程输出口8)
            LabelOut9.Text = GetStr(UseStr.可编程输出口9)
            LabelOut10.Text = GetStr(UseStr.可编程输出口10)
            LabelOut11.Text = GetStr(UseStr.可编程输出口11)
            LabelOut12.Text = GetStr(UseStr.可编程输出口12)
            Label68.Text = GetStr(UseStr.LO输出)
            Label67.Text = GetStr(UseStr.NO输出)

            ' The same rule applies to Panel6. Every child must be a PictureBox, or the loop
            ' throws.
            For Each itme As PictureBox In Me.Panel6.Controls
                Dim h = CType(itme, PictureBox)
                ' Every picture in Panel6 is set to the grey LED, whatever it showed before.
                h.Image = My.Resources.LED_Gray
            Next

            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label54.Text = "---"
            ' Label21 holds the controller clock text built on the live branch. It is blanked
            ' together with the version fields.
            Label21.Text = "---"

            '清除窗口
            ListBox1.Items.Clear()
            ' Emptying both alarm lists means the first live tick with any alarm sees a count
            ' mismatch and rebuilds the list. With no alarms, the empty list already matches and
            ' stays as it is.
            ListBox2.Items.Clear()

        Else

            ' These buttons are re-enabled on every live tick. The two breaker group boxes are
            ' left to the bypass bit tested next.
            Button11.Enabled = True
            Button12.Enabled = True
            Button14.Enabled = True
            Button21.Enabled = True
            ButtonG1Start.Enabled = True
            ButtonG1Stop.Enabled = True
            ButtonG2Start.Enabled = True
            ButtonG2Stop.Enabled = True
            ButtonMB.Enabled = True
            Button18.Enabled = True

            '如果有旁路
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(12), 6) Then
                ' Bit 6 of element 12 decides which breaker group takes commands. When it is set,
                ' only the bypass group is enabled. When it is clear, only the main group is. On a
                ' live tick the two are never enabled together.
                GroupBoxMain.Enabled = False
                GroupBoxBypass.Enabled = True
            Else
                GroupBoxMain.Enabled = True
                GroupBoxBypass.Enabled = False
            End If

            ' 电源1 电压型
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(1), 0) Then
                ' c2 marks the set state of bit 0 of element 1 and c1 the clear state. The offline
                ' branch also uses c1.
                PicLed1.Image = My.Resources.c2
            Else
                PicLed1.Image = My.Resources.c1
            End If

            ' 电源3 电压型
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(7), 4) Then
                ' Bit 4 of element 7 drives the main S1 picture and its lamp together, so Led1 is
                ' visible only while PM1 shows closed.
                PM1.Image = My.Resources.开关_竖上合
                Led1.Visible = True
            Else
                PM1.Image = My.Resources.开关_竖上开
                Led1.Visible = False
            End If

            ' 电源2 电压型
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(2), 0) Then
                ' PicLed3 follows bit 0 of element 2 in the same way that PicLed1 follows element
                ' 1.
                PicLed3.Image = My.Resources.c2
            Else
                PicLed3.Image = My.Resources.c1
            End If

            ' 电源4 电压型
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(7), 5) Then
                ' Bit 5 of element 7 drives PM2 and Led2 as a pair, in the same way that bit 4
                ' drives PM1 and Led1.
                PM2.Image = My.Resources.开关_竖下合
                Led2.Visible = True
            Else
                PM2.Image = My.Resources.开关_竖下开
                Led2.Visible = False
            End If

            ' 电源1 旁路
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(12), 4) Then
                ' Bits 4 and 5 of element 12 drive the bypass pictures. They are read on every
                ' live tick, even while bit 6 leaves the bypass group disabled.
                PB1.Image = My.Resources.开关_竖上合
                LedB1.Visible = True
            Else
                PB1.Image = My.Resources.开关_竖上开
                LedB1.Visible = False
            End If

            ' 电源2 旁路
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(12), 5) Then
                PB2.Image = My.Resources.开关_竖下合
                LedB2.Visible = True
            Else
                PB2.Image = My.Resources.开关_竖下开
                LedB2.Visible = False
            End If

            ' The role captions hidden by the offline branch reappear here, before their text is
            ' decided.
            Label52.Visible = True
            Label51.Visible = True

            ' These defaults are overwritten just below by bits 10 and 11 of element 0, which set
            ' the final main or backup text.
            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)


            ' Each caption follows its own bit. For example, bit 10 set and bit 11 clear gives
            ' Label52 the 主用 text and Label51 the 备用 text. When both bits are set, both captions
            ' show 主用. When both are clear, both show 备用.
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(0), 10) Then
                Label52.Text = GetStr(UseStr.主用)
            Else
                Label52.Text = GetStr(UseStr.备用)
            End If

            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(0), 11) Then
                Label51.Text = GetStr(UseStr.主用)
            Else
                Label51.Text = GetStr(UseStr.备用)
            End If

            ' Bit 8 of element 0 chooses which of the two LEDs is lit. One is always lit and the
            ' other is always grey.
            If NorleNix.SharedFun.BitByteN(Define_880.RealTimeByteData(0), 8) Then
                ' With bit 8 set, PictureBox30 is lit and PictureBox29 is grey. With bit 8 clear,
                ' it is the other way round.
                PictureBox29.Image = My.Resources.LED_Gray
                PictureBox30.Image = My.Resources.LED亮
            Else
                PictureBox29.Image = My.Resources.LED亮
                PictureBox30.Image = My.Resources.LED_Gray
            End If
            ''''' 状态 1 2 3 4
            ''''' 1
            If Define_880.RealTimeData(89) = 0 Then
                ' Words 88 and 89 form a pair: 88 is the index into the S1 status tables and 89 is
                ' a timer. When the timer is zero, the status text is shown alone.
                lbl_Status_S1.Text = GetDisplayStr(ParaSet_880.Status_S1_C, ParaSet_880.Status_S1_TW, ParaSet_880.Status_S1_E, Define_880.RealTimeData(88))
            Else
                ' A nonzero timer is appended after four spaces. When bit 15 is set, the low 15
                ' bits go to DisplayTime_min. For example, a word with bit 15 set and low bits
                ' equal to 5 passes 5.
                If NorleNix.SharedFun.BitByteN(Define_880.RealTimeData(89), 15) Then
                    ' The And &H7FFFS mask clears bit 15 before formatting. If bit 15 stayed set
                    ' in a signed 16-bit value, the word would read as negative.
                    lbl_Status_S1.Text = GetDisplayStr(ParaSet_880.Status_S1_C, ParaSet_880.Status_S1_TW, ParaSet_880.Status_S1_E, Define_880.RealTimeData(88)) & "    " & NorleNix.SharedFun.DisplayTime_min(Define_880.RealTimeData(89) And &H7FFFS)
                Else
                    ' Here bit 15 is clear, so the whole word goes to DisplayTime_sec without a
                    ' mask.
                    lbl_Status_S1.Text = GetDisplayStr(ParaSet_880.Status_S1_C, ParaSet_880.Status_S1_TW, ParaSet_880.Status_S1_E, Define_880.RealTimeData(88)) & "    " & NorleNix.SharedFun.DisplayTime_sec(Define_880.RealTimeData(89))
                End If
            End If
            ''''' 2
            If Define_880.RealTimeData(91) = 0 Then
                ' Words 90 and 91 drive the S2 status with the same zero-timer and bit 15 rules,
                ' using the Status_S2 tables.
                lbl_Status_S2.Text = GetDisplayStr(ParaSet_880.Status_S2_C, ParaSet_880.Status_S2_TW, ParaSet_880.Status_S2_E, Define_880.RealTimeData(90))
            Else
                If NorleNix.SharedFun.BitByteN(Define_880.RealTimeData(91), 15) Then
                    lbl_Status_S2.Text = GetDisplayStr(ParaSet_880.Status_S2_C, ParaSet_880.Status_S2_TW, ParaSet_880.Status_S2_E, Define_880.RealTimeData(90)) & "    " & NorleNix.SharedFun.DisplayTime_min(Define_880.RealTimeData(91) And &H7FFFS)
                Else
                    lbl_Status_S2.Text = GetDisplayStr(ParaSet_880.Status_S2_C, ParaSet_880.Status_S2_TW, ParaSet_880.Status_S2_E, Define_880.RealTimeData(90)) & "    " & NorleNix.SharedFun.DisplayTime_sec(Define_880.RealTimeData(91))
                End If
            End If
            ''''' 3
            If Define_880.RealTimeData(93) = 0 Then
                ' Words 92 and 93 drive the generator status in the same way, using the Status_Gen
                ' tables.
                lbl_Status_Gen.Text = GetDisplayStr(ParaSet_880.Status_Gen_C, ParaSet_880.Status_Gen_TW, ParaSet_880.Status_Gen_E, Define_880.RealTimeData(92))
            Else
                If NorleNix.SharedFun.BitByteN(Define_880.RealTimeData(93), 15) Then
                    lbl_Status_Gen.Text = GetDisplayStr(ParaSet_880.Status_Gen_C, ParaSet_880.Status_Gen_TW, ParaSet_880.Status_Gen_E, Define_880.RealTimeData(92)) & "    " & NorleNix.SharedFun.DisplayTime_min(Define_880.RealTimeData(93) And &H7FFFS)
                Else
                    lbl_Status_Gen.Text = GetDisplayStr(ParaSet_880.Status_Gen_C, ParaSet_880.Status_Gen_TW, ParaSet_880.Status_Gen_E, Define_880.RealTimeData(92)) & "    " & NorleNix.SharedFun.DisplayTime_sec(Define_880.RealTimeData(93))
                End If
            End If
            ''''' 4
            If (Common_880.BitState(Define_880.RealTimeByteData(11), 15) Or (Not Common_880.BitState(Define_880.RealTimeByteData(12), 10) And Common_880.BitState(Define_880.RealTimeByteData(12), 6))) And (Define_880.RealTimeData(94) <= 15) Then
                ' The bypass tables are chosen when bit 15 of element 11 is set, or when bit 6 of
                ' element 12 is set and its bit 10 is clear. In both cases word 94 must also be 15
                ' or less. Word 95 is the timer and follows the same zero and bit 15 rules as the
                ' other three statuses.
                If Define_880.RealTimeData(95) = 0 Then
                    lbl_Status_ATS.Text = GetDisplayStr(ParaSet_880.Status_ATSB_C, ParaSet_880.Status_ATSB_TW, ParaSet_880.Status_ATSB_E, Define_880.RealTimeData(94))
                Else
                    If NorleNix.SharedFun.BitByteN(Define_880.RealTimeData(95), 15) Then
                        lbl_Status_ATS.Text = GetDisplayStr(ParaSet_880.Status_ATSB_C, ParaSet_880.Status_ATSB_TW, ParaSet_880.Status_ATSB_E, Define_880.RealTimeData(94)) & "    " & NorleNix.SharedFun.DisplayTime_min(Define_880.RealTimeData(95) And &H7FFFS)
                    Else
                        lbl_Status_ATS.Text = GetDisplayStr(ParaSet_880.Status_ATSB_C, ParaSet_880.Status_ATSB_TW, ParaSet_880.Status_ATSB_E, Define_880.RealTimeData(94)) & "    " & NorleNix.SharedFun.DisplayTime_sec(Define_880.RealTimeData(95))
                    End If
                End If
            Else
                ' Every other case uses the main ATS tables, including a bypass condition with
                ' word 94 above 15. For example, bit 6 set, bit 10 clear and word 94 = 20 lands
                ' here.
                If Define_880.RealTimeData(95) = 0 Then
                    lbl_Status_ATS.Text = GetDisplayStr(ParaSet_880.Status_ATSM_C, ParaSet_880.Status_ATSM_TW, ParaSet_880.Status_ATSM_E, Define_880.RealTimeData(94))
                Else
                    If NorleNix.SharedFun.BitByteN(Define_880.RealTimeData(95), 15) Then
                        lbl_Status_ATS.Text = GetDisplayStr(ParaSet_880.Status_ATSM_C, ParaSet_880.Status_ATSM_TW, ParaSet_880.Status_ATSM_E, Define_880.RealTimeData(94)) & "    " & NorleNix.SharedFun.DisplayTime_min(Define_880.RealTimeData(95) And &H7FFFS)
                    Else
                        lbl_Status_ATS.Text = GetDisplayStr(ParaSet_880.Status_ATSM_C, ParaSet_880.Status_ATSM_TW, ParaSet_880.Status_ATSM_E, Define_880.RealTimeData(94)) & "    " & NorleNix.SharedFun.DisplayTime_sec(Define_880.RealTimeData(95))
                    End If
                End If
            End If


            ' These panels are shown again on each live tick, undoing the offline branch.
            Panel3.Visible = True
            Panel4.Visible = True
            '报警灯
            SetLed(1, 9, PictureBox1, False)
            ' As with SetInput below, the first two arguments of each call give the element and
            ' the bit. The S1 lamps read bits 9 to 14 of element 1, and the S2 lamps read the same
            ' bits of element 2.
            SetLed(1, 10, PictureBox2, False)
            SetLed(1, 13, PictureBox3, False)
            SetLed(1, 14, PictureBox4, False)
            SetLed(1, 11, PictureBox5, False)
            SetLed(1, 12, PictureBox6, False)
            ' Bits 1 and 2 of element 3 here, and bits 4 and 5 for the S2 side, are the same bits
            ' that add the close and open failure entries to the fault list further down.
            SetLed(3, 1, PictureBox7, False)
            SetLed(3, 2, PictureBox8, False)
            ' The S2 lamps use the same bit numbers as S1, but the picture boxes are listed in a
            ' different order, so each pairing must be checked one by one when editing.
            SetLed(2, 9, PictureBox28, False)
            SetLed(2, 10, PictureBox16, False)
            SetLed(2, 13, PictureBox15, False)
            SetLed(2, 14, PictureBox14, False)
            SetLed(2, 11, PictureBox13, False)
            SetLed(2, 12, PictureBox12, False)
            SetLed(3, 4, PictureBox11, False)
            SetLed(3, 5, PictureBox10, False)

            '警告
            Dim AlarmList As New List(Of String)

            ' Warnings come from bits 0 to 5 and bit 7 of element 4. Bit 6 is not read. The list
            ' follows bit order, and that is the order the list box shows after a rebuild.
            If Common_880.BitState(Define_880.RealTimeByteData(4), 0) Then
                AlarmList.Add(GetStr(UseStr.S1负载过流警告))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(4), 1) Then
                AlarmList.Add(GetStr(UseStr.S2负载过流警告))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(4), 2) Then
                AlarmList.Add(GetStr(UseStr.强制分断警告报警))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(4), 3) Then
                AlarmList.Add(GetStr(UseStr.电池欠压警告))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(4), 4) Then
                AlarmList.Add(GetStr(UseStr.电池过压警告))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(4), 5) Then
                AlarmList.Add(GetStr(UseStr.同步失败警告))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(4), 7) Then
                AlarmList.Add(GetStr(UseStr.同侧电源并联警告))
            End If

            ' The list is rebuilt only when the count differs or an entry is missing. This stops
            ' Clear from dropping the user's selection and scroll position on every tick while the
            ' alarm set stays the same.
            If AlarmList.Count <> ListBox1.Items.Count Then
                ' ToArray hands the list box its own copy, so reusing AlarmList for faults later
                ' does not touch these items.
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(AlarmList.ToArray)
            Else
                ' With equal counts, the first new warning that is not already shown triggers a
                ' rebuild. Order is not compared, so the same warnings in a different order keep
                ' the current items.
                For Each itme In AlarmList
                    If ListBox1.Items.Contains(itme) = False Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(AlarmList.ToArray)
                        Exit For
                    End If
                Next
            End If
            '设置报警数量
            If ListBox1.Items.Count > 0 Then
                ' The count is read from the list box after any rebuild, so it matches what is
                ' displayed. For example, three active warnings give the caption followed by (3).
                Label57.Text = GetStr(UseStr.警告报警) & "(" & ListBox1.Items.Count & ")"
                ' While warnings exist, the back colour toggles between yellow and white on each
                ' tick, so the blink rate follows the timer interval.
                If Label57.BackColor <> Color.Yellow Then
                    Label57.BackColor = Color.Yellow
                Else
                    Label57.BackColor = Color.White
                End If
            Else
                ' With no warnings the colour is forced back to white, so a blink that ended on
                ' yellow does not stay lit.
                Label57.Text = GetStr(UseStr.警告报警) & "(0)"
                Label57.BackColor = Color.White
            End If

            ''''故障
            AlarmList.Clear()
            ' The same list object is reused for faults after being cleared. Faults come from bits
            ' 1, 2, 4, 5 and 8 to 14 of element 3. The other bits of that element add nothing.
            If Common_880.BitState(Define_880.RealTimeByteData(3), 1) Then
                AlarmList.Add(GetStr(UseStr.S1合闸失败))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 2) Then
                AlarmList.Add(GetStr(UseStr.S1分闸失败))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 4) Then
                AlarmList.Add(GetStr(UseStr.S2合闸失败))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 5) Then
                AlarmList.Add(GetStr(UseStr.S2分闸失败))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 8) Then
                AlarmList.Add(GetStr(UseStr.S1负载过流跳闸))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 9) Then
                AlarmList.Add(GetStr(UseStr.S2负载过流跳闸))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 10) Then
                AlarmList.Add(GetStr(UseStr.强制分断故障报警))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 11) Then
                AlarmList.Add(GetStr(UseStr.S1发电机组故障))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 12) Then
                AlarmList.Add(GetStr(UseStr.S2发电机组故障))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 13) Then
                AlarmList.Add(GetStr(UseStr.开关脱扣报警))
            End If
            If Common_880.BitState(Define_880.RealTimeByteData(3), 14) Then
                AlarmList.Add(GetStr(UseStr.同步失败故障))
            End If


            ' The fault list follows the same rebuild rule as the warnings: it is rebuilt on a
            ' count change or on an entry not yet shown, and left as it is otherwise.
            If AlarmList.Count <> ListBox2.Items.Count Then
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(AlarmList.ToArray)
            Else
                For Each itme In AlarmList
                    If ListBox2.Items.Contains(itme) = False Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(AlarmList.ToArray)
                        Exit For
                    End If
                Next
            End If
            '设置报警数量
            If ListBox2.Items.Count > 0 Then
                ' As with warnings, the number comes from the list box after any rebuild.
                Label10.Text = GetStr(UseStr.故障报警) & "(" & ListBox2.Items.Count & ")"

                ' The fault label blinks the same way, using red and white, once per tick.
                If Label10.BackColor <> Color.Red Then
                    Label10.BackColor = Color.Red
                Else
                    Label10.BackColor = Color.White
                End If
            Else
                ' With no faults the red blink stops on white.
                Label10.Text = GetStr(UseStr.故障报警) & "(0)"
                Label10.BackColor = Color.White
            End If

            ' The 同步切换使能 entry of BigConfig_2200 picks the caption tables: a value of 1 selects
            ' the Sync set, and any other value selects the NoSync set. All six fields are swapped
            ' together, before any label below reads them, so every caption on this tick uses the
            ' same choice.
            If BigConfig_2200.ConfigList(Config_2200.同步切换使能).ModValue = 1 Then
                Input_C = Input_Sync_C : Input_TW = Input_Sync_TW : Input_E = Input_Sync_E : Output_C = Output_Sync_C : Output_TW = Output_Sync_TW : Output_E = Output_Sync_E
            Else
                Input_C = Input_NoSync_C : Input_TW = Input_NoSync_TW : Input_E = Input_NoSync_E : Output_C = Output_NoSync_C : Output_TW = Output_NoSync_TW : Output_E = Output_NoSync_E
            End If

                '可编程输入 3000
                LabelIn1.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(0).ModValue)
                ' Input n takes its function from even entry 2(n-1) of BigConfig_3000. For
                ' example, LabelIn1 reads entry 0 and LabelIn8 reads entry 14. The odd entries are
                ' not read by this method.
                LabelIn2.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(2).ModValue)
                LabelIn3.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(4).ModValue)
                LabelIn4.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(6).ModValue)
                LabelIn5.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(8).ModValue)
                LabelIn6.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(10).ModValue)
                LabelIn7.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(12).ModValue)
                LabelIn8.Text = GetDisplayStr(Input_C, Input_TW, Input_E, Define_880.BigConfig_3000.ConfigList(14).ModValue)

                ' These four captions are rewritten on each tick with the same fixed UseStr text
                ' that the offline branch uses.
                LabelInS1.Text = GetStr(UseStr.MS1开关合闸状态)
                LabelInS2.Text = GetStr(UseStr.MS2开关合闸状态)
                LabelInS1Bypass.Text = GetStr(UseStr.旁路S1开关合闸状态)
                LabelInS2Bypass.Text = GetStr(UseStr.旁路S2开关合闸状态)

                ' Inputs 1 to 8 map to bits 0 to 7 of element 5.
                SetInput(5, 0, PictureBoxIn1)
                ' The picture box passed last shows the state of the given bit. The element and
                ' bit pair follows the same convention as SetLed.
                SetInput(5, 1, PictureBoxIn2)
                SetInput(5, 2, PictureBoxIn3)
                SetInput(5, 3, PictureBoxIn4)
                SetInput(5, 4, PictureBoxIn5)
                SetInput(5, 5, PictureBoxIn6)
                SetInput(5, 6, PictureBoxIn7)
                SetInput(5, 7, PictureBoxIn8)


                ' The breaker feedback indicators read the same bits that drive the one-line
                ' diagram: element 7 bits 4 and 5 for the main breakers, and element 12 bits 4 and
                ' 5 for the bypass breakers.
                SetInput(7, 4, PictureBoxInS1)
                SetInput(7, 5, PictureBoxInS2)
                SetInput(12, 4, PictureBoxInS1Bypass)
                SetInput(12, 5, PictureBoxInS2Bypass)

                '可编程输出
                LabelOut1.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(1).ModValue)
                ' Output n takes its caption from odd entry 2n-1 of BigConfig_3200. For example,
                ' LabelOut1 reads entry 1 and LabelOut12 reads entry 23.
                LabelOut2.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(3).ModValue)
                LabelOut3.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(5).ModValue)
                LabelOut4.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(7).ModValue)
                LabelOut5.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(9).ModValue)
                LabelOut6.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(11).ModValue)
                LabelOut7.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(13).ModValue)
                LabelOut8.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(15).ModValue)
                LabelOut9.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(17).ModValue)
                LabelOut10.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(19).ModValue)
                LabelOut11.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(21).ModValue)
                LabelOut12.Text = GetDisplayStr(Output_C, Output_TW, Output_E, Define_880.BigConfig_3200.ConfigList(23).ModValue)

                Label68.Text = GetStr(UseStr.LO输出)
                Label67.Text = GetStr(UseStr.NO输出)
                ' Each call gets the odd function entry, then the even entry just before it, then
                ' bit n-1 of element 6. For example, output 4 uses entries 7 and 6 and bit 3.
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(1).ModValue, Define_880.BigConfig_3200.ConfigList(0).ModValue, 6, 0, PictureBoxOut1, True)
                ' The last argument is True for every output LED and for the L and N LEDs, and
                ' False for the alarm lamps above.
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(3).ModValue, Define_880.BigConfig_3200.ConfigList(2).ModValue, 6, 1, PictureBoxOut2, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(5).ModValue, Define_880.BigConfig_3200.ConfigList(4).ModValue, 6, 2, PictureBoxOut3, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(7).ModValue, Define_880.BigConfig_3200.ConfigList(6).ModValue, 6, 3, PictureBoxOut4, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(9).ModValue, Define_880.BigConfig_3200.ConfigList(8).ModValue, 6, 4, PictureBoxOut5, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(11).ModValue, Define_880.BigConfig_3200.ConfigList(10).ModValue, 6, 5, PictureBoxOut6, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(13).ModValue, Define_880.BigConfig_3200.ConfigList(12).ModValue, 6, 6, PictureBoxOut7, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(15).ModValue, Define_880.BigConfig_3200.ConfigList(14).ModValue, 6, 7, PictureBoxOut8, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(17).ModValue, Define_880.BigConfig_3200.ConfigList(16).ModValue, 6, 8, PictureBoxOut9, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(19).ModValue, Define_880.BigConfig_3200.ConfigList(18).ModValue, 6, 9, PictureBoxOut10, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(21).ModValue, Define_880.BigConfig_3200.ConfigList(20).ModValue, 6, 10, PictureBoxOut11, True)
                SetLedOutPut(Define_880.BigConfig_3200.ConfigList(23).ModValue, Define_880.BigConfig_3200.ConfigList(22).ModValue, 6, 11, PictureBoxOut12, True)

                ' The L and N outputs follow the twelve programmable outputs, at bits 12 and 13 of
                ' element 6.
                SetLed(6, 12, PictureBoxOutL, True)
                SetLed(6, 13, PictureBoxOutN, True)

                '遥控输出
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(1).ModValue, BtnA_1, BtnB_1)
                ' The remote buttons follow the same odd entries as the output captions. Pair n is
                ' shown only while entry 2n-1 equals 53. For example, ConfigList(7) = 53 shows
                ' BtnA_4 and BtnB_4, which send code 16 with flag 1 or 0. Only pairs 1 to 10 are
                ' updated here, so the visibility of pairs 11 and 12 is left unchanged.
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(3).ModValue, BtnA_2, BtnB_2)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(5).ModValue, BtnA_3, BtnB_3)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(7).ModValue, BtnA_4, BtnB_4)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(9).ModValue, BtnA_5, BtnB_5)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(11).ModValue, BtnA_6, BtnB_6)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(13).ModValue, BtnA_7, BtnB_7)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(15).ModValue, BtnA_8, BtnB_8)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(17).ModValue, BtnA_9, BtnB_9)
                RemoteOutput(Define_880.BigConfig_3200.ConfigList(19).ModValue, BtnA_10, BtnB_10)



            ' Controller identity is shown only while connected. The offline branch replaces all
            ' of it with "---".
            Label75.Text = NorleNix.Common.ContrMonitorName
            ' These fields are written on every live tick from NorleNix.Common, not only at load.
            ' Because the check at the top requires ContrConfigName to equal ContrMonitorName,
            ' Label75 on this branch always shows a name equal to the configured one.
            Label66.Text = NorleNix.Common.ContrMonitorSofVersion
            Label59.Text = NorleNix.Common.ContrMonitorSofVersionDate
            Label58.Text = NorleNix.Common.ContrMonitorHardVersion
            Label54.Text = NorleNix.Common.ContrMonitorHardVersionDate
            ' The clock is built from words 100 to 106. Each field is padded to two digits, so 7
            ' becomes 07. The weekday at 103 is printed unpadded. The century is fixed as "20", so
            ' only years 2000 to 2099 display correctly.
            Label21.Text = "20" & Format(Define_880.RealTimeData(100), "00") & "-" & Format(Define_880.RealTimeData(101), "00") & "-" & Format(Define_880.RealTimeData(102), "00") & "(" & CStr(Define_880.RealTimeData(103)) & ") " & Format(Define_880.RealTimeData(104), "00") & ":" & Format(Define_880.RealTimeData(105), "00") & ":" & Format(Define_880.RealTimeData(106), "00")

        End If


    End Sub

End Class
