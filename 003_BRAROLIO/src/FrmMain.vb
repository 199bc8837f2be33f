' Drives a CAN firmware-upgrade tool from a Windows form: the user opens a CAN adapter, scans bus
' addresses for modules, picks an HBMU or HBCU .bin file and flashes the checked modules. State is
' shared through globals such as m_startCan, m_connect, m_devtype, moduleInfo and Language, and
' through CAN_BOOT send routines that each return a CAN_SEND_RESULT. The intended order is start
' CAN, then scan, then open a file and upgrade. The scan fills grid rows and moduleInfo at the
' same indices. The upgrade handler refuses to run when an earlier step is missing. Captions
' switch between Chinese and English, and the language choice is saved on close.
Imports BRAROLIO.Module2
Imports System.IO.File
Imports System.IO


Public Class FrmMain

    ''' <summary>
    ''' Header "select all" checkbox, created in FrmMain_Load and laid over the column 0 header.
    ''' Linguister writes its Text, so it must exist before Linguister first runs.
    ''' </summary>
    Dim gdvChk As CheckBox
    Dim FileName As String = ""
    Dim firmwareName As String = ""
    ''' <summary>
    ''' 0 means no recognised file, 1 means the name contains HBMU and 2 means it contains HBCU.
    ''' Button4_Click refuses 0, matches 2 only to address 170 and matches 1 to every other address.
    ''' </summary>
    Dim openFileFwType As UInt16 = 0

    Enum infoIndex
        升级失败 = 1

    End Enum

    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub
    ''' <summary>
    ''' 程序关闭时，对一些参数进行的保存，如值设置等
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the language in effect at close, so a later start without a command-line argument
        ' reuses it.
        My.Settings.Language = Language
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Language 0 gives the Chinese captions with the first menu item checked; any other value
    ''' gives the English ones. It writes grid columns 1 to 4 and gdvChk, so the grid needs at least
    ''' five columns and the checkbox must already exist.
    ''' </summary>
    Private Sub Linguister()
        If Language = 0 Then
            ToolStripMenuItem1.Checked = True
            ToolStripMenuItem2.Checked = False
            GroupBox1.Text = "CAN设备参数"
            Label3.Text = "设备索引号"
            Label4.Text = "通道号"
            Label5.Text = "波特率"
            LblCanStatus.Text = "未连接"
            btnStartCan.Text = "启动CAN"

            GroupBox2.Text = "模块升级"
            Label6.Text = "固件:"
            Button3.Text = "打开文件"
            Label7.Text = "品牌选择"

            Button2.Text = "搜索模块"
            Button4.Text = "升级"

            gdvChk.Text = "全选/不选"
            DataGridView1.Columns(1).HeaderText = "模块地址"
            DataGridView1.Columns(2).HeaderText = "固件类型"
            DataGridView1.Columns(3).HeaderText = "固件版本"
            DataGridView1.Columns(4).HeaderText = "升级状态"
        Else
            ToolStripMenuItem1.Checked = False
            ToolStripMenuItem2.Checked = True
            GroupBox1.Text = "Can Device Set"
            Label3.Text = "Device Index"
            Label4.Text = "Channel"
            Label5.Text = "Baud Rate"
            Label7.Text = "Brand Choose"
            LblCanStatus.Text = "Not Connected"
            btnStartCan.Text = "Start CAN"

            GroupBox2.Text = "Module Upgrade"
            Label6.Text = "Firmware:"

            Button3.Text = "Open File"
            Button2.Text = "Scan Module"
            Button4.Text = "Upgrade"

            gdvChk.Text = "Select All/None"
            DataGridView1.Columns(1).HeaderText = "Module Address"
            DataGridView1.Columns(2).HeaderText = "Firmware Type"
            DataGridView1.Columns(3).HeaderText = "Version"
            DataGridView1.Columns(4).HeaderText = "Upgrade Status"
        End If
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim a As UInt16
        Dim i As Integer

        ' Element 0 is the program path, so a language value on the command line is element 1 and
        ' overrides the saved setting.
        Dim arr() As String = Environment.GetCommandLineArgs()

        If arr.Length >= 2 Then
            Language = CUInt(arr(1))

        Else
            Language = My.Settings.Language
        End If

        Me.Text = "JALLATIA_CAN V" + Application.ProductVersion

        m_startCan = 0
        m_connect = 0
        m_cannum = 0

        cboIndexNum.Items.Clear()
        For i = 0 To 7
            cboIndexNum.Items.Add(i)
        Next i

        cboCANNum.Items.Clear()
        cboCANNum.Items.Add(0)
        cboCANNum.Items.Add(1)

        cobBPS.Items.Clear()
        ' This is the only baud entry, and btnStartCan_Click never reads the selection; the bit
        ' timing it uses is fixed there.
        cobBPS.Items.Add("250Kbps")

        choose_brand.Items.Clear()
        choose_brand.Items.Add("Chuangxin")
        choose_brand.Items.Add("ZLG")

        choose_brand.SelectedIndex = 0
        cboIndexNum.SelectedIndex = 0
        cboCANNum.SelectedIndex = 0
        cobBPS.SelectedIndex = 0

        ' Fills m_arrdevtype slots 0 to 16 in order; the only slot read in this form is 4, which
        ' holds 4, in btnStartCan_Click.
        a = 0
        m_arrdevtype(a) = 1
        a += 1
        m_arrdevtype(a) = 2
        a += 1
        m_arrdevtype(a) = 3
        a += 1
        m_arrdevtype(a) = 4
        a += 1
        m_arrdevtype(a) = 4
        a += 1
        m_arrdevtype(a) = 5
        a += 1
        m_arrdevtype(a) = 7
        a += 1
        m_arrdevtype(a) = 9
        a += 1
        m_arrdevtype(a) = 8
        a += 1
        m_arrdevtype(a) = 10
        a += 1
        m_arrdevtype(a) = 11
        a += 1
        m_arrdevtype(a) = 13
        a += 1
        m_arrdevtype(a) = 14
        a += 1
        m_arrdevtype(a) = 15
        a += 1
        m_arrdevtype(a) = 16
        a += 1
        m_arrdevtype(a) = 18
        a += 1
        m_arrdevtype(a) = 24


        ' Created before Linguister runs because Linguister sets its Text. Row index -1 returns
        ' the header cell rectangle of column 0, and the box is inset 2 px on each side.
        gdvChk = New CheckBox
        Call Linguister()
        Me.DataGridView1.Controls.Add(gdvChk)
        Dim gdvChk_rect As Rectangle = DataGridView1.GetCellDisplayRectangle(0, -1, True)
        gdvChk.Top = gdvChk_rect.Top + 1
        gdvChk.Width = gdvChk_rect.Width - 4
        gdvChk.Left = gdvChk_rect.Left + 2
        gdvChk.Height = gdvChk_rect.Height
        gdvChk.BackColor = Color.Transparent
        gdvChk.Visible = True
        AddHandler gdvChk.CheckedChanged, AddressOf gdvChkChange

        ToolStripStatusLabel3.Visible = False
        ToolStripProgressBar2.Visible = False
        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Copies the header box state to every row. Checked marks all rows and paints them dark blue
    ''' with white text; unchecked clears them and restores white with black text. EndEdit commits
    ''' the values so the grid does not keep a pending edit.
    ''' </summary>
    Private Sub gdvChkChange(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim a, b As Color
        If gdvChk.Checked = True Then
            a = Color.DarkBlue
            b = Color.White
        Else
            a = Color.White
            b = Color.Black
        End If
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item(0, i).Value = gdvChk.Checked
            DataGridView1.Rows(i).DefaultCellStyle.BackColor = a
            DataGridView1.Rows(i).DefaultCellStyle.ForeColor = b
        Next
        DataGridView1.EndEdit()
    End Sub


    ''' <summary>
    ''' Toggles the check cell in code and recolours the row: selected rows get light sky blue with
    ''' white text, a different shade from select-all. Header clicks (row -1) and other columns are
    ''' ignored.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim a, b As Integer
        a = e.ColumnIndex
        b = e.RowIndex

        If a = 0 Then
            If b > -1 Then
                If DataGridView1(a, b).Value = True Then
                    DataGridView1.Item(a, b).Value = False
                    DataGridView1.Rows(b).DefaultCellStyle.BackColor = Color.White
                    DataGridView1.Rows(b).DefaultCellStyle.ForeColor = Color.Black
                Else
                    DataGridView1.Item(a, b).Value = True
                    DataGridView1.Rows(b).DefaultCellStyle.BackColor = Color.LightSkyBlue
                    DataGridView1.Rows(b).DefaultCellStyle.ForeColor = Color.White
                End If
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim filedlg As New OpenFileDialog
        Try
            filedlg.FileName = ""

            ' Only files whose names start with HBMU or HBCU can be chosen, which feeds the type
            ' test below.
            filedlg.Filter = "HBMU*.bin|HBMU*.bin|HBCU*.bin|HBCU*.bin"


            If filedlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FileName = filedlg.FileName
                firmwareName = Path.GetFileNameWithoutExtension(FileName)
                TextBox1.Text = FileName
            End If

            ' If the dialog is cancelled, firmwareName keeps the previous pick, so the type is
            ' recomputed unchanged. HBCU is tested first, so a name containing both gives 2. For
            ' example, "HBMU_12" gives 1.
            If firmwareName.Contains("HBCU") Then
                openFileFwType = 2
            ElseIf firmwareName.Contains("HBMU") Then
                openFileFwType = 1
            Else
                openFileFwType = 0
            End If
        Catch ex As Exception
            MsgBox(Info(InfoStrIndex.打开文件出错), MsgBoxStyle.Exclamation, Info(InfoStrIndex.提示))
            TextBox1.Text = ""
        End Try
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets one cell's value and text colour; Button4_Click uses column 4 for the upgrade status.
    ''' </summary>
    Private Sub RefreshDgvUnit(ByRef dgv As DataGridView, ByVal column As Integer, ByVal rowIndex As Integer, ByVal value As Object, ByVal color As Color)
        dgv(column, rowIndex).Value = value
        dgv(column, rowIndex).Style.ForeColor = color
    End Sub

    '''<summary>恢复模块升级过程中状态检测到有新模块上线，增加模块到列表中</summary>
    Private Sub DgvIncreamentModuleInfo(ByRef dgv As DataGridView, ByVal rowIndex As Integer, ByVal moduleInfo As moduleInfoStruct)
        ' Grows the grid by one row, so rowIndex must equal the old row count. Button2_Click
        ' passes moduleOnline, which starts at 0 after the grid is cleared.
        dgv.RowCount += 1
        dgv(0, rowIndex).Value = False

        ' Address 170 shows as "AAH(BCU)" and address 3 as "3H(BMU)". Button4_Click parses the
        ' text before "H" back into a number, so this format must be kept.
        If moduleInfo.moduleID = 170 Then
            dgv(1, rowIndex).Value = Hex(moduleInfo.moduleID) & "H(BCU)"
        Else
            dgv(1, rowIndex).Value = Hex(moduleInfo.moduleID) & "H(BMU)"
        End If

        If moduleInfo.moduleType = 1 Then
            dgv(2, rowIndex).Value = "APP"
        Else
            dgv(2, rowIndex).Value = "BOOT"
        End If

        ' The version is held in tenths: 23 shows as "2.3".
        dgv(3, rowIndex).Value = Format(moduleInfo.moduleVer / 10, "0.0")
        dgv(4, rowIndex).Value = ""

    End Sub
    ''' <summary>
    ''' Same formatting as DgvIncreamentModuleInfo but on an existing row, leaving the check and
    ''' status columns alone.
    ''' </summary>
    Private Sub DgvUpdateModuleInfo(ByRef dgv As DataGridView, ByVal rowIndex As Integer, ByVal moduleInfo As moduleInfoStruct)
        If moduleInfo.moduleID = 170 Then
            dgv(1, rowIndex).Value = Hex(moduleInfo.moduleID) & "H(BCU)"
        Else
            dgv(1, rowIndex).Value = Hex(moduleInfo.moduleID) & "H(BMU)"
        End If

        If moduleInfo.moduleType = 1 Then
            dgv(2, rowIndex).Value = "APP"
        Else
            dgv(2, rowIndex).Value = "BOOT"
        End If

        dgv(3, rowIndex).Value = Format(moduleInfo.moduleVer / 10, "0.0")

    End Sub


    ''' <summary>
    ''' Locks scan, grid and upgrade together. Both long handlers call Application.DoEvents, so
    ''' without this a click could start one while the other runs or change the selection
    ''' mid-upgrade.
    ''' </summary>
    Private Sub ScanAndUpdateBtnIsEnable(ByVal enableStatus As Boolean)
        Button2.Enabled = enableStatus
        DataGridView1.Enabled = enableStatus
        Button4.Enabled = enableStatus
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim readModuleInfo As moduleInfoStruct
        Dim almsg(20) As VCI_CAN_OBJ
        Dim writeLen As UInt32
        Dim CAN_stauts As CAN_BOOT.CAN_SEND_RESULT
        Dim tmpdev(0) As VCI_ERR_INFO
        Dim j As UInt16
        Dim i As Integer
        Dim readBuff() As Byte
        Dim sendAddr As UInt32 = 0
        Dim length As UInt32
        Dim offset As UInt32 = 0
        Dim moduleAddressString, moduleTypeString As String
        Dim moduleNum As Integer
        Dim counterString As String
        '判断CAN是否打开
        If m_startCan = 0 Then
            MsgBox(Info(InfoStrIndex.请先启动CAN))
            Exit Sub
        End If

        ' Rows exist only after a scan, so an empty grid means no scan has found a module.
        If DataGridView1.Rows.Count <= 0 Then
            MsgBox(Info(InfoStrIndex.请先搜索在线模块))
            Exit Sub
        End If

        ' Controls are disabled only on the path that continues; every later Exit Sub before
        ' flashing re-enables them first.
        If openFileFwType = 0 Or FileName = "" Or firmwareName = "" Then
            MsgBox(Info(InfoStrIndex.请先打开固件文件))
            Exit Sub
        Else
            ScanAndUpdateBtnIsEnable(False)
        End If

        ' j serves as a flag that at least one row is checked.
        j = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item(0, i).Value = True Then
                j = 1
                Exit For
            End If
        Next
        If j = 0 Then
            ScanAndUpdateBtnIsEnable(True)
            MsgBox(Info(InfoStrIndex.请先选择需要升级的模块))
            Exit Sub
        End If

        ' Validates every selected module before anything is sent. For example, "AAH(BCU)" becomes
        ' "AA", and Val("&HAA") gives 170, which needs an HBCU file (type 2). Any other address
        ' needs an HBMU file (type 1).
        For counter = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item(0, counter).Value = False Then
                Continue For
            End If
            counterString = DataGridView1.Item(1, counter).Value
            counterString = counterString.Remove(counterString.IndexOf("H"))
            moduleNum = Val("&H" & counterString)

            If moduleNum = 170 And openFileFwType = 1 Then
                MsgBox(Info(InfoStrIndex.升级的模块中包含BCU_请选择BMU))
                ScanAndUpdateBtnIsEnable(True)
                Exit Sub
            ElseIf moduleNum <> 170 And openFileFwType = 2 Then
                ScanAndUpdateBtnIsEnable(True)
                MsgBox(Info(InfoStrIndex.升级的模块中包含BMU_请选择BCU))
                Exit Sub
            End If
        Next

        ToolStripStatusLabel3.Visible = True
        ToolStripProgressBar2.Visible = True
        ' One stream serves all modules and is closed after the loop; Exit For on a send failure
        ' still reaches the Close.
        Dim fsSHBootLoader As New FileStream(FileName, FileMode.Open, FileAccess.Read)
        ' 1201 bytes hold a full 1024-byte chunk plus the two CRC bytes.
        readBuff = New Byte(1200) {}

        ' For each checked row: reboot into boot if the row shows APP, erase, write chunks,
        ' execute, then check the result. SEND_FAIL leaves the whole loop and skips the remaining
        ' modules. NO_ACK or ACK_FAIL marks the row failed (updataState 3) and moves on. Row p and
        ' moduleInfo(p) refer to the same module because the scan filled them together.
        For p = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item(0, p).Value = False Then
                Continue For
            End If
            moduleAddressString = DataGridView1.Item(1, p).Value
            moduleAddressString = moduleAddressString.Remove(moduleAddressString.IndexOf("H"))
            moduleNum = Val("&H" & moduleAddressString)
            ToolStripStatusLabel3.Text = Info(InfoStrIndex.模块) & Hex(moduleNum) & Info(InfoStrIndex.H_升级进度)
            ToolStripProgressBar2.Value = 0
            moduleTypeString = DataGridView1.Item(2, p).Value
            '判断模块是BOOT还是APP
            '如果模块当前运行状态为APP，命令模块重启
            If moduleTypeString = "APP" Then
                ' Argument 1 is used here before flashing; argument 0 is used after writing.
                CAN_stauts = CAN_Send_Excute(moduleNum, 1)
                If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                    MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Excute)")
                    Exit For
                End If

                '等待模块重启，最长等待1000ms
                Tmr_Rxd_Flag = False
                ' One-shot timer, because AutoReset is off. The loop keeps the UI responsive until
                ' Tmr_Rxd_Flag turns true, then the module is asked for its state.
                CAN_BOOT.Tmr_Rxd.AutoReset = False
                CAN_BOOT.Tmr_Rxd.Interval = 1000
                CAN_BOOT.Tmr_Rxd.Enabled = True
                While Not Tmr_Rxd_Flag
                    Application.DoEvents()
                End While
                CAN_BOOT.Tmr_Rxd.Enabled = False
                CAN_stauts = CAN_Send_Check(moduleNum, readModuleInfo)
                If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                    MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Check)")
                    Exit For
                ElseIf CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.NO_ACK Or CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.ACK_FAIL Then
                    RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级失败), Color.Red)
                    moduleInfo(p).updataState = 3
                    MsgBox(Info(InfoStrIndex.模块未应答或数据错误) & "(Check)")
                    Continue For
                ElseIf readModuleInfo.moduleType <> 2 Then
                    RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级失败), Color.Red)
                    moduleInfo(p).updataState = 3
                    MsgBox(Info(InfoStrIndex.模块未成功进入BOOT))
                    Continue For
                End If
            End If
            ToolStripProgressBar2.Value = 5
            ' The erase request carries the whole file length.
            length = FileLen(FileName)
            CAN_stauts = CAN_Send_Erase(moduleNum, length)
            If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Erase)")
                Exit For
            ElseIf CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.NO_ACK Or CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.ACK_FAIL Then
                RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级失败), Color.Red)
                moduleInfo(p).updataState = 3
                MsgBox(Info(InfoStrIndex.模块未应答或数据错误) & "(Erase)")
                Continue For
            End If

            ToolStripProgressBar2.Value = 15
            offset = length
            sendAddr = 0
            ' offset counts the bytes still to send, and each pass takes at most 1024. A 2500-byte
            ' file goes 1024, 1024, 452.
            While offset <> 0
                If offset < 1024 Then
                    writeLen = offset
                Else
                    writeLen = 1024
                End If

                fsSHBootLoader.Seek(sendAddr, SeekOrigin.Begin)
                fsSHBootLoader.Read(readBuff, 0, writeLen)

                ' The CRC covers the data bytes only and is appended high byte then low byte. The
                ' length passed to WriteInfo and Write includes those two bytes.
                CRC = crc16_ccitt(readBuff, writeLen)

                readBuff(writeLen) = CRC >> 8
                readBuff(writeLen + 1) = CRC And &HFF
                writeLen = writeLen + 2

                CAN_stauts = CAN_Send_WriteInfo(moduleNum, sendAddr, writeLen)
                If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                    MsgBox(Info(InfoStrIndex.CAN发送失败) & "(WriteInfo)")
                    Exit For
                ElseIf CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.NO_ACK Or CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.ACK_FAIL Then
                    RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级失败), Color.Red)
                    moduleInfo(p).updataState = 3
                    MsgBox(Info(InfoStrIndex.模块未应答或数据错误) & "(WriteInfo)")
                    Continue For
                End If
                Threading.Thread.Sleep(2)

                CAN_stauts = CAN_Send_Write(moduleNum, sendAddr, writeLen, readBuff)
                If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                    MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Write)")
                    Exit For
                ElseIf CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.NO_ACK Or CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.ACK_FAIL Then
                    RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级失败), Color.Red)
                    moduleInfo(p).updataState = 3
                    MsgBox(Info(InfoStrIndex.模块未应答或数据错误) & "(Write)")
                    Continue For
                End If

                ' Removes the two CRC bytes so offset falls by data bytes only. For example, 454
                ' becomes 452 and offset 452 reaches 0; without this the unsigned subtraction
                ' would go below zero.
                writeLen = writeLen - 2
                offset = offset - writeLen

                ' Maps write progress into the 15 to 95 band, between the erase step and the final
                ' check.
                ToolStripProgressBar2.Value = 15 + (sendAddr / length) * 80
            End While
            ToolStripProgressBar2.Value = 95
            CAN_stauts = CAN_Send_Excute(moduleNum, 0)
            If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Excute)")
                Exit For
            End If

            ' After executing, the wait is 1500 ms, longer than the 1000 ms wait before boot.
            Tmr_Rxd_Flag = False
            CAN_BOOT.Tmr_Rxd.AutoReset = False
            CAN_BOOT.Tmr_Rxd.Interval = 1500
            CAN_BOOT.Tmr_Rxd.Enabled = True
            While Not Tmr_Rxd_Flag
                Application.DoEvents()
            End While
            CAN_BOOT.Tmr_Rxd.Enabled = False

            ' The final check sets the status. No reply gives state 2, meaning written but restart
            ' needed. Type 1 (APP) gives state 1 in green. Any other type gives state 2.
            ' moduleInfo(p) takes the reply, so it holds the new version.
            CAN_stauts = CAN_Send_Check(moduleNum, readModuleInfo)
            If CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Check)")
                Exit For
            ElseIf CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.NO_ACK Or CAN_stauts = CAN_BOOT.CAN_SEND_RESULT.ACK_FAIL Then
                RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级完成_需重启模块), Color.Black)
                moduleInfo(p).updataState = 2
                MsgBox(Info(InfoStrIndex.模块未应答或数据错误) & "(Check)")
                Continue For
            Else
                DgvUpdateModuleInfo(DataGridView1, p, readModuleInfo)
                moduleInfo(p) = readModuleInfo
                If readModuleInfo.moduleType <> 1 Then
                    RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级完成_需重启模块), Color.Black)
                    moduleInfo(p).updataState = 2
                Else
                    RefreshDgvUnit(DataGridView1, 4, p, Info(InfoStrIndex.升级成功), Color.Green)
                    moduleInfo(p).updataState = 1
                End If

                ToolStripProgressBar2.Value = 100
            End If
        Next

        fsSHBootLoader.Close()
        ScanAndUpdateBtnIsEnable(True)
        ToolStripStatusLabel3.Visible = False
        ToolStripProgressBar2.Visible = False
    End Sub

    Private Sub btnStartCan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCan.Click
        Dim _initConfig As VCI_INIT_CONFIG
        Dim Time0, Time1, AccCode, strCanNum As Object
        Dim AccMask As Integer
        Dim Mode As Byte
        Dim userIndex As Integer
        Dim canindex As Integer
        ' Either flag means a device is open. If StartCAN fails after InitCAN, m_connect stays 1,
        ' so the next click takes this close path.
        If m_startCan = 1 Or m_connect = 1 Then
            If m_startCan = 1 Then
                m_startCan = 0
            End If

            If m_connect = 1 Then
                m_connect = 0
            End If
            VCI_CloseDevice(m_devtype, m_devind)
            LblCanStatus.Text = Info(InfoStrIndex.关闭CAN)
            btnStartCan.Text = Info(InfoStrIndex.启动CAN)

            Exit Sub
        End If

        ' Copies the selected brand folder's ControlCAN.dll over the one in the program folder
        ' before any VCI call. CopyAndReplaceFile throws when the source is missing.
        Dim brand As String = choose_brand.SelectedItem
        If brand = "Chuangxin" Then
            CopyAndReplaceFile(Application.StartupPath & "\Chuangxin\ControlCAN.dll", Application.StartupPath & "\ControlCAN.dll")
        ElseIf brand = "ZLG" Then
            CopyAndReplaceFile(Application.StartupPath & "\ZLG\ControlCAN.dll", Application.StartupPath & "\ControlCAN.dll")
        End If


        ' Uses slot 4 of the table filled in FrmMain_Load, which holds 4.
        m_devtype = m_arrdevtype(4)

        userIndex = cboIndexNum.SelectedIndex
        canindex = cboCANNum.SelectedIndex
        ' After the first start the brand list is emptied and disabled. Later starts then have no
        ' SelectedItem, copy nothing and keep the first DLL.
        If choose_brand.Items.Count <> 1 Then
            choose_brand.Items.Clear()
            choose_brand.Enabled = False
        End If

        ' The acceptance filter and timing are fixed here; the baud box is not consulted.
        strCanNum = 1
        Mode = 0
        AccCode = Val("&H00000770")
        AccMask = Val("&HFFFFF807")
        Time0 = Val("&H01")
        Time1 = Val("&H1C")

        _initConfig.AccCode = AccCode
        _initConfig.AccMask = AccMask
        _initConfig.Filter_Renamed = strCanNum
        _initConfig.Mode = Mode
        _initConfig.Timing0 = Time0
        _initConfig.Timing1 = Time1

        ' Each VCI call returns 1 on success; any other value is treated as failure.
        If VCI_OpenDevice(m_devtype, userIndex, 0) <> 1 Then
            MsgBox(Info(InfoStrIndex.打开CAN错误))
            VCI_CloseDevice(m_devtype, m_devind)
            Exit Sub
        End If

        If VCI_InitCAN(m_devtype, userIndex, canindex, _initConfig) <> 1 Then
            MsgBox(Info(InfoStrIndex.初始化CAN错误))
            VCI_CloseDevice(m_devtype, userIndex)
            Exit Sub
        End If
        ' Device index and channel are stored only after init succeeds; StartCAN, ResetCAN and the
        ' close path read them from here.
        m_connect = 1
        m_devind = userIndex
        m_cannum = canindex
        LblCanStatus.Text = Info(InfoStrIndex.断开设备)

        If VCI_StartCAN(m_devtype, m_devind, m_cannum) <> 1 Then
            MsgBox(Info(InfoStrIndex.启动CAN错误))
            VCI_ResetCAN(m_devtype, m_devind, m_cannum)
            Exit Sub
        End If
        m_startCan = 1

        btnStartCan.Text = Info(InfoStrIndex.关闭CAN)
        LblCanStatus.Text = Info(InfoStrIndex.启动CAN成功)

    End Sub

    '读取can,搜索在线模块
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim moduleID As UInt16
        Dim readModuleInfo As moduleInfoStruct
        Dim ModuleAddress As Integer

        ScanAndUpdateBtnIsEnable(False)
        If m_startCan = 0 Then
            MsgBox(Info(InfoStrIndex.请先启动CAN))
            ScanAndUpdateBtnIsEnable(True)
            Exit Sub
        End If
        ToolStripStatusLabel3.Visible = True
        ToolStripProgressBar2.Visible = True
        ' moduleOnline indexes both the new grid row and the moduleInfo slot, keeping row i and
        ' moduleInfo(i) paired for Button4_Click.
        moduleOnline = 0
        ToolStripProgressBar2.Value = 0
        ToolStripStatusLabel3.Text = Info(InfoStrIndex.搜索模块中)
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If

        ' Probes 16 addresses, with address 0 replaced by 170, so the IDs are 170 and 1 to 15.
        ' Modules that do not answer are skipped; SEND_FAIL aborts the scan.
        For ModuleAddress = 0 To 15
            If ModuleAddress = 0 Then
                moduleID = 170

            Else
                moduleID = ModuleAddress
            End If

            Dim CAN_status As CAN_BOOT.CAN_SEND_RESULT
            CAN_status = CAN_BOOT.CAN_Send_Check(moduleID, readModuleInfo)
            If CAN_status = CAN_BOOT.CAN_SEND_RESULT.SEND_FAIL Then
                MsgBox(Info(InfoStrIndex.CAN发送失败) & "(Check)")
                Exit For
            ElseIf CAN_status = CAN_BOOT.CAN_SEND_RESULT.NO_ACK Or CAN_status = CAN_BOOT.CAN_SEND_RESULT.ACK_FAIL Then
            Else
                DgvIncreamentModuleInfo(DataGridView1, moduleOnline, readModuleInfo)
                moduleInfo(moduleOnline) = readModuleInfo
                moduleInfo(moduleOnline).updataState = 0
                moduleOnline = moduleOnline + 1

            End If

            If ModuleAddress = 15 Then
                ToolStripProgressBar2.Value = 100
            Else
                ' Each address adds 6.25, so after address 3 the bar shows 25.
                ToolStripProgressBar2.Value = 6.25 * (ModuleAddress + 1)
            End If

        Next

        ' A completed For loop leaves ModuleAddress at 16, while Exit For leaves it at 15 or less,
        ' so the end message appears only when every address was probed.
        If ModuleAddress > 15 Then
            ToolStripProgressBar2.Value = 100
            MsgBox(Info(InfoStrIndex.搜索结束))
        End If
        ToolStripStatusLabel3.Visible = False
        ToolStripProgressBar2.Visible = False
        ScanAndUpdateBtnIsEnable(True)
    End Sub

    Private Sub Button2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Leave
    End Sub

    ''' <summary>
    ''' Captions change at once and the choice is saved on close.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Language = 0
        Call Linguister()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Language = 1
        Call Linguister()
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' File.Copy without the overwrite flag fails when the destination exists, hence the delete
    ''' first. A missing source throws FileNotFoundException, which btnStartCan_Click does not
    ''' catch.
    ''' </summary>
    Sub CopyAndReplaceFile(ByVal sourceFilePath As String, ByVal destinationFilePath As String)
        ' Check if the source file exists
        If IO.File.Exists(sourceFilePath) Then
            ' Check if the destination file already exists
            If IO.File.Exists(destinationFilePath) Then
                ' Delete the existing file
                IO.File.Delete(destinationFilePath)
            End If

            ' Copy the file to the destination path
            IO.File.Copy(sourceFilePath, destinationFilePath)
        Else
            ' Handle the case where the source file does not exist
            Throw New FileNotFoundException("Source file not found.", sourceFilePath)
        End If
    End Sub

End Class
