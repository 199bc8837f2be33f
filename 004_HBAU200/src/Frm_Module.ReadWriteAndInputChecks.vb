' Moves the module settings between the shared BigConfig_2000.ConfigList table and the controls of
' Frm_Module, and limits what the user can type into those controls. Each time the form becomes
' visible, ReadValueFlag decides whether ReadValue fills the controls from the table or WriteValue
' copies the controls back into it. The three network blocks fill ConfigList slots 4 to 72 in runs
' of 23. The password checkbox, the password text and the module address are exchanged through
' shared variables such as IFWriteContrPassword, tempPassword and WriteModaddr. Linguister sets
' every caption for the current Language, and key and text handlers clamp the password and port
' boxes to numeric ranges.
Imports NorleNix.Common
Imports NorleNix.PicDefine

Partial Public Class Frm_Module
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' ReadValue and WriteValue bind EditConfig_2 to slot 3 and EditConfig_3 to slot 2, while the
    ''' value of EditConfig_1 is read only by Button25_Click.
    ''' </summary>
    Friend WithEvents EditConfig_2 As Global.UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As Global.UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As Global.UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each MAC box holds one byte as two hex digits; ReadValue fills these boxes but WriteValue
    ''' does not read them back, so the MAC slots are never changed from this form.
    ''' </summary>
    Friend WithEvents Net1_MAC6 As System.Windows.Forms.TextBox
    Friend WithEvents Net1_MAC5 As System.Windows.Forms.TextBox
    Friend WithEvents Net1_MAC4 As System.Windows.Forms.TextBox
    Friend WithEvents Net1_MAC3 As System.Windows.Forms.TextBox
    Friend WithEvents Net1_MAC2 As System.Windows.Forms.TextBox
    Friend WithEvents Net1_MAC1 As System.Windows.Forms.TextBox
    Friend WithEvents Net1_IpAddr2 As Global.UserControl.IpAddr
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Net1_IpAddr1 As Global.UserControl.IpAddr
    Friend WithEvents Net1_IpAddr4 As Global.UserControl.IpAddr
    Friend WithEvents Net1_IpAddr3 As Global.UserControl.IpAddr
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Net3_MAC6 As System.Windows.Forms.TextBox
    Friend WithEvents Net3_MAC5 As System.Windows.Forms.TextBox
    Friend WithEvents Net3_MAC4 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Whitelist for TextBox1_KeyPress: a key whose character is not found here (IndexOf returns
    ''' -1) is rejected unless it is backspace.
    ''' </summary>
    Private Const charSet As String = "0123456789"

    ''' <summary>
    ''' Records whether the password text is currently unmasked; it starts False, so the first click
    ''' on PictureBox1 takes the unmasking branch.
    ''' </summary>
    Private isOpen1 As Boolean

    ''' <summary>
    ''' Within each network block of 23 slots the order is six MAC bytes, four IP octets, the port,
    ''' then four octets each for mask, gateway and DNS. So network 1 starts at slot 4, network 2 at
    ''' 27 and network 3 at 50; for example the port of network 2 sits at 27 + 6 + 4 = 37.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IFWriteContrPassword

            ' Setting Checked to the value it already has raises no CheckedChanged, so the handler
            ' is called directly to bring the enabled state and background of TextBox1 and
            ' PictureBox1 in line with the flag; the handler ignores its arguments, so Nothing is
            ' passed.
            CheckBox1_CheckedChanged(Nothing, Nothing)
            ' Pads to five digits, so a stored 42 shows as 00042; tempPassword is the value
            ' WriteValue also stores in slot 1.
            TextBox1.Text = Format(tempPassword, "00000")

            ' The slot numbers are crossed relative to the control numbers; WriteValue uses the
            ' same pairing, so both methods must be changed together.
            EditConfig_2.CValue = BigConfig_2000.ConfigList(3).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(2).IndataValue

            Net1_IpAddr1.Addr1 = BigConfig_2000.ConfigList(10).IndataValue
            Net1_IpAddr1.Addr2 = BigConfig_2000.ConfigList(11).IndataValue
            Net1_IpAddr1.Addr3 = BigConfig_2000.ConfigList(12).IndataValue
            Net1_IpAddr1.Addr4 = BigConfig_2000.ConfigList(13).IndataValue
            txt_Port1.Text = BigConfig_2000.ConfigList(14).IndataValue
            Net1_IpAddr2.Addr1 = BigConfig_2000.ConfigList(15).IndataValue
            Net1_IpAddr2.Addr2 = BigConfig_2000.ConfigList(16).IndataValue
            Net1_IpAddr2.Addr3 = BigConfig_2000.ConfigList(17).IndataValue
            Net1_IpAddr2.Addr4 = BigConfig_2000.ConfigList(18).IndataValue
            Net1_IpAddr3.Addr1 = BigConfig_2000.ConfigList(19).IndataValue
            Net1_IpAddr3.Addr2 = BigConfig_2000.ConfigList(20).IndataValue
            Net1_IpAddr3.Addr3 = BigConfig_2000.ConfigList(21).IndataValue
            Net1_IpAddr3.Addr4 = BigConfig_2000.ConfigList(22).IndataValue
            Net1_IpAddr4.Addr1 = BigConfig_2000.ConfigList(23).IndataValue
            Net1_IpAddr4.Addr2 = BigConfig_2000.ConfigList(24).IndataValue
            Net1_IpAddr4.Addr3 = BigConfig_2000.ConfigList(25).IndataValue
            Net1_IpAddr4.Addr4 = BigConfig_2000.ConfigList(26).IndataValue

            ' Hex drops leading zeros, so prefixing 00 and keeping the right two characters gives
            ' a fixed width: 10 becomes A, then 00A, then 0A, and 255 gives FF. A value above 255
            ' keeps only its low two hex digits, e.g. 300 (12C) shows as 2C.
            Net1_MAC1.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(4).IndataValue), 2)
            Net1_MAC2.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(5).IndataValue), 2)
            Net1_MAC3.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(6).IndataValue), 2)
            Net1_MAC4.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(7).IndataValue), 2)
            Net1_MAC5.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(8).IndataValue), 2)
            Net1_MAC6.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(9).IndataValue), 2)

            Net2_IpAddr1.Addr1 = BigConfig_2000.ConfigList(33).IndataValue
            Net2_IpAddr1.Addr2 = BigConfig_2000.ConfigList(34).IndataValue
            Net2_IpAddr1.Addr3 = BigConfig_2000.ConfigList(35).IndataValue
            Net2_IpAddr1.Addr4 = BigConfig_2000.ConfigList(36).IndataValue
            txt_Port2.Text = BigConfig_2000.ConfigList(37).IndataValue
            Net2_IpAddr2.Addr1 = BigConfig_2000.ConfigList(38).IndataValue
            Net2_IpAddr2.Addr2 = BigConfig_2000.ConfigList(39).IndataValue
            Net2_IpAddr2.Addr3 = BigConfig_2000.ConfigList(40).IndataValue
            Net2_IpAddr2.Addr4 = BigConfig_2000.ConfigList(41).IndataValue
            Net2_IpAddr3.Addr1 = BigConfig_2000.ConfigList(42).IndataValue
            Net2_IpAddr3.Addr2 = BigConfig_2000.ConfigList(43).IndataValue
            Net2_IpAddr3.Addr3 = BigConfig_2000.ConfigList(44).IndataValue
            Net2_IpAddr3.Addr4 = BigConfig_2000.ConfigList(45).IndataValue
            Net2_IpAddr4.Addr1 = BigConfig_2000.ConfigList(46).IndataValue
            Net2_IpAddr4.Addr2 = BigConfig_2000.ConfigList(47).IndataValue
            Net2_IpAddr4.Addr3 = BigConfig_2000.ConfigList(48).IndataValue
            Net2_IpAddr4.Addr4 = BigConfig_2000.ConfigList(49).IndataValue

            ' The MAC bytes of network 2 sit at slots 27 to 32, directly before its IP octets at
            ' 33 to 36, the same layout as network 1 shifted by 23.
            Net2_MAC1.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(27).IndataValue), 2)
            Net2_MAC2.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(28).IndataValue), 2)
            Net2_MAC3.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(29).IndataValue), 2)
            Net2_MAC4.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(30).IndataValue), 2)
            Net2_MAC5.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(31).IndataValue), 2)
            Net2_MAC6.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(32).IndataValue), 2)

            Net3_IpAddr1.Addr1 = BigConfig_2000.ConfigList(56).IndataValue
            Net3_IpAddr1.Addr2 = BigConfig_2000.ConfigList(57).IndataValue
            Net3_IpAddr1.Addr3 = BigConfig_2000.ConfigList(58).IndataValue
            Net3_IpAddr1.Addr4 = BigConfig_2000.ConfigList(59).IndataValue
            txt_Port3.Text = BigConfig_2000.ConfigList(60).IndataValue
            Net3_IpAddr2.Addr1 = BigConfig_2000.ConfigList(61).IndataValue
            Net3_IpAddr2.Addr2 = BigConfig_2000.ConfigList(62).IndataValue
            Net3_IpAddr2.Addr3 = BigConfig_2000.ConfigList(63).IndataValue
            Net3_IpAddr2.Addr4 = BigConfig_2000.ConfigList(64).IndataValue
            Net3_IpAddr3.Addr1 = BigConfig_2000.ConfigList(65).IndataValue
            Net3_IpAddr3.Addr2 = BigConfig_2000.ConfigList(66).IndataValue
            Net3_IpAddr3.Addr3 = BigConfig_2000.ConfigList(67).IndataValue
            Net3_IpAddr3.Addr4 = BigConfig_2000.ConfigList(68).IndataValue
            Net3_IpAddr4.Addr1 = BigConfig_2000.ConfigList(69).IndataValue
            Net3_IpAddr4.Addr2 = BigConfig_2000.ConfigList(70).IndataValue
            Net3_IpAddr4.Addr3 = BigConfig_2000.ConfigList(71).IndataValue
            Net3_IpAddr4.Addr4 = BigConfig_2000.ConfigList(72).IndataValue

            Net3_MAC1.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(50).IndataValue), 2)
            Net3_MAC2.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(51).IndataValue), 2)
            Net3_MAC3.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(52).IndataValue), 2)
            Net3_MAC4.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(53).IndataValue), 2)
            Net3_MAC5.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(54).IndataValue), 2)
            Net3_MAC6.Text = Strings.Right("00" & Hex(BigConfig_2000.ConfigList(55).IndataValue), 2)


        Catch ex As Exception
            ' Any exception stops the remaining assignments; controls already filled keep their
            ' new values, the rest keep their old ones, and the user only sees this generic
            ' notice.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same slot layout as ReadValue. The password is stored in both slot 1 and
    ''' tempPassword. Val reads the leading digits and gives 0 for an empty box, so a cleared
    ''' password is stored as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(1).IndataValue = Val(TextBox1.Text)  ''密码
            tempPassword = Val(TextBox1.Text)   ''密码

            BigConfig_2000.ConfigList(3).IndataValue = EditConfig_2.CValue   ''HBCU个数
            BigConfig_2000.ConfigList(2).IndataValue = EditConfig_3.CValue   ''数据存储间隔


            BigConfig_2000.ConfigList(10).IndataValue = Net1_IpAddr1.Addr1  ''网口1 IP地址
            BigConfig_2000.ConfigList(11).IndataValue = Net1_IpAddr1.Addr2  ''网口1 IP地址
            BigConfig_2000.ConfigList(12).IndataValue = Net1_IpAddr1.Addr3  ''网口1 IP地址
            BigConfig_2000.ConfigList(13).IndataValue = Net1_IpAddr1.Addr4  ''网口1 IP地址
            ' txt_Port1_TextChanged has already clamped the text or replaced it with the default,
            ' so Val yields a number from 1 to 65535 here.
            BigConfig_2000.ConfigList(14).IndataValue = Val(Me.txt_Port1.Text)    ''程控
            BigConfig_2000.ConfigList(15).IndataValue = Net1_IpAddr2.Addr1 ''网口1 掩码
            BigConfig_2000.ConfigList(16).IndataValue = Net1_IpAddr2.Addr2 ''网口1 掩码
            BigConfig_2000.ConfigList(17).IndataValue = Net1_IpAddr2.Addr3 ''网口1 掩码
            BigConfig_2000.ConfigList(18).IndataValue = Net1_IpAddr2.Addr4 ''网口1 掩码
            BigConfig_2000.ConfigList(19).IndataValue = Net1_IpAddr3.Addr1 ''网口1 网关
            BigConfig_2000.ConfigList(20).IndataValue = Net1_IpAddr3.Addr2 ''网口1 网关
            BigConfig_2000.ConfigList(21).IndataValue = Net1_IpAddr3.Addr3 ''网口1 网关
            BigConfig_2000.ConfigList(22).IndataValue = Net1_IpAddr3.Addr4 ''网口1 网关
            BigConfig_2000.ConfigList(23).IndataValue = Net1_IpAddr4.Addr1 ''网口1 dns
            BigConfig_2000.ConfigList(24).IndataValue = Net1_IpAddr4.Addr2 ''网口1 dns
            BigConfig_2000.ConfigList(25).IndataValue = Net1_IpAddr4.Addr3 ''网口1 dns
            BigConfig_2000.ConfigList(26).IndataValue = Net1_IpAddr4.Addr4 ''网口1 dns

            ' Network 2 mirrors network 1 shifted by 23 slots: IP at 33 to 36, port at 37, mask at
            ' 38 to 41, gateway at 42 to 45, DNS at 46 to 49.
            BigConfig_2000.ConfigList(33).IndataValue = Net2_IpAddr1.Addr1  ''网口2 IP地址
            BigConfig_2000.ConfigList(34).IndataValue = Net2_IpAddr1.Addr2  ''网口2 IP地址
            BigConfig_2000.ConfigList(35).IndataValue = Net2_IpAddr1.Addr3  ''网口2 IP地址
            BigConfig_2000.ConfigList(36).IndataValue = Net2_IpAddr1.Addr4  ''网口2 IP地址
            BigConfig_2000.ConfigList(37).IndataValue = Val(Me.txt_Port2.Text)    ''程控
            BigConfig_2000.ConfigList(38).IndataValue = Net2_IpAddr2.Addr1  ''网口2 掩码
            BigConfig_2000.ConfigList(39).IndataValue = Net2_IpAddr2.Addr2  ''网口2 掩码
            BigConfig_2000.ConfigList(40).IndataValue = Net2_IpAddr2.Addr3  ''网口2 掩码
            BigConfig_2000.ConfigList(41).IndataValue = Net2_IpAddr2.Addr4  ''网口2 掩码
            BigConfig_2000.ConfigList(42).IndataValue = Net2_IpAddr3.Addr1  ''网口2 网关
            BigConfig_2000.ConfigList(43).IndataValue = Net2_IpAddr3.Addr2  ''网口2 网关
            BigConfig_2000.ConfigList(44).IndataValue = Net2_IpAddr3.Addr3  ''网口2 网关
            BigConfig_2000.ConfigList(45).IndataValue = Net2_IpAddr3.Addr4  ''网口2 网关
            BigConfig_2000.ConfigList(46).IndataValue = Net2_IpAddr4.Addr1  ''网口2 dns
            BigConfig_2000.ConfigList(47).IndataValue = Net2_IpAddr4.Addr2  ''网口2 dns   
            BigConfig_2000.ConfigList(48).IndataValue = Net2_IpAddr4.Addr3  ''网口2 dns   
            BigConfig_2000.ConfigList(49).IndataValue = Net2_IpAddr4.Addr4  ''网口2 dns   

            ' Network 3 is shifted by another 23: IP at 56 to 59, port at 60, and mask, gateway
            ' and DNS at 61 to 72.
            BigConfig_2000.ConfigList(56).IndataValue = Net3_IpAddr1.Addr1  ''网口3 IP地址
            BigConfig_2000.ConfigList(57).IndataValue = Net3_IpAddr1.Addr2  ''网口3 IP地址
            BigConfig_2000.ConfigList(58).IndataValue = Net3_IpAddr1.Addr3  ''网口3 IP地址
            BigConfig_2000.ConfigList(59).IndataValue = Net3_IpAddr1.Addr4  ''网口3 IP地址
            BigConfig_2000.ConfigList(60).IndataValue = Val(Me.txt_Port3.Text)    ''程控
            BigConfig_2000.ConfigList(61).IndataValue = Net3_IpAddr2.Addr1  ''网口3 掩码
            BigConfig_2000.ConfigList(62).IndataValue = Net3_IpAddr2.Addr2  ''网口3 掩码
            BigConfig_2000.ConfigList(63).IndataValue = Net3_IpAddr2.Addr3  ''网口3 掩码
            BigConfig_2000.ConfigList(64).IndataValue = Net3_IpAddr2.Addr4  ''网口3 掩码
            BigConfig_2000.ConfigList(65).IndataValue = Net3_IpAddr3.Addr1  ''网口3 网关
            BigConfig_2000.ConfigList(66).IndataValue = Net3_IpAddr3.Addr2  ''网口3 网关
            BigConfig_2000.ConfigList(67).IndataValue = Net3_IpAddr3.Addr3  ''网口3 网关
            BigConfig_2000.ConfigList(68).IndataValue = Net3_IpAddr3.Addr4  ''网口3 网关
            BigConfig_2000.ConfigList(69).IndataValue = Net3_IpAddr4.Addr1  ''网口3 dns
            BigConfig_2000.ConfigList(70).IndataValue = Net3_IpAddr4.Addr2  ''网口3 dns
            BigConfig_2000.ConfigList(71).IndataValue = Net3_IpAddr4.Addr3  ''网口3 dns
            BigConfig_2000.ConfigList(72).IndataValue = Net3_IpAddr4.Addr4  ''网口3 dns

        Catch ex As Exception
            ' A failure leaves ConfigList partly updated: slots assigned before the exception keep
            ' their new values and later ones keep the old.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses simplified Chinese, traditional Chinese, or English for any other Language value.
    ''' GroupBox1 gets the network 3 caption and GroupBox3 the network 1 caption, so a caption
    ''' change must be made in all three branches to keep them in step.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox7.Text = "模块选项"
            CheckBox1.Text = "密码设置"

            EditConfig_1.CName = "模块地址"
            EditConfig_2.CName = "HBCU个数"
            EditConfig_3.CName = "数据存储周期"

            Button25.Text = "设置"

            '网口3
            GroupBox1.Text = "网口3"
            Label5.Text = "IP地址"
            Label2.Text = "子网掩码"
            Label1.Text = "默认网关"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"

            Label20.Text = "端口号"

            '网口2
            GroupBox2.Text = "网口2"
            Label8.Text = "IP地址"
            Label10.Text = "子网掩码"
            Label9.Text = "默认网关"
            Label11.Text = "DNS地址"
            Label12.Text = "MAC地址"
            Label21.Text = "端口号"

            '网口1
            GroupBox3.Text = "网口1"
            Label14.Text = "IP地址"
            Label16.Text = "子网掩码"
            Label15.Text = "默认网关"
            Label17.Text = "DNS地址"
            Label18.Text = "MAC地址"
            Label22.Text = "端口号"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox7.Text = "模塊選項"
            CheckBox1.Text = "密碼設置"

            EditConfig_1.CName = "模塊地址"
            EditConfig_2.CName = "HBCU個數"
            EditConfig_3.CName = "數據存儲週期"

            Button25.Text = "設置"

            '网口3
            GroupBox1.Text = "網口3"
            Label5.Text = "IP地址"
            Label2.Text = "子網掩碼"
            Label1.Text = "默認網關"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"
            Label20.Text = "端口號"

            '网口2
            GroupBox2.Text = "網口2"
            Label8.Text = "IP地址"
            Label10.Text = "子網掩碼"
            Label9.Text = "默認網關"
            Label11.Text = "DNS地址"
            Label12.Text = "MAC地址"
            Label21.Text = "端口號"

            '网口1
            GroupBox3.Text = "網口1"
            Label14.Text = "IP地址"
            Label16.Text = "子網掩碼"
            Label15.Text = "默認網關"
            Label17.Text = "DNS地址"
            Label18.Text = "MAC地址"
            Label22.Text = "端口號"
        Else
            GroupBox7.Text = "Module Options"
            CheckBox1.Text = "Password"

            EditConfig_1.CName = "Module Address"
            EditConfig_2.CName = "HBCU Number"
            EditConfig_3.CName = "Data Save Interv."

            Button25.Text = "Set"

            '网口3
            GroupBox1.Text = "NetWork 3"
            Label5.Text = "IP Address"
            Label2.Text = "Subnet Mask"
            Label1.Text = "Gateway"
            Label3.Text = "DNS Address"
            Label4.Text = "MAC Address"
            Label20.Text = "Port Num"

            '网口2
            GroupBox2.Text = "NetWork 2"
            Label8.Text = "IP Address"
            Label10.Text = "Subnet Mask"
            Label9.Text = "Gateway"
            Label11.Text = "DNS Address"
            Label12.Text = "MAC Address"
            Label21.Text = "Port Num"

            '网口1
            GroupBox3.Text = "NetWork 1"
            Label14.Text = "IP Address"
            Label16.Text = "Subnet Mask"
            Label15.Text = "Gateway"
            Label17.Text = "DNS Address"
            Label18.Text = "MAC Address"
            Label22.Text = "Port Num"

        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' In VB And binds tighter than Or, so a key is rejected when it is neither a listed digit
        ' nor backspace, or when it is % or '.
        If (charSet.IndexOf(e.KeyChar) = -1) And (e.KeyChar <> vbBack) _
            Or (e.KeyChar = "%"c) Or (e.KeyChar = "'"c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Val stops at the first non-numeric character and gives 0 for empty text, so an empty box
        ' is left alone while 70000 is replaced with 65534. Assigning Text raises this event
        ' again, but 65534 is not above the limit, so that second pass changes nothing.
        If Val(TextBox1.Text) > 65534 Then
            TextBox1.Text = 65534
        End If
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Enables the password box and eye icon only while the checkbox is ticked, and copies the
        ' state into IFWriteContrPassword, which ReadValue reads back on the next refresh. The
        ' icon takes the text box background when enabled and the form background when disabled.
        TextBox1.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked Then
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = BackColor
            IFWriteContrPassword = False
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Switches between masked (*) and unmasked display and swaps the icon resource; isOpen1
        ' records the current state for the next click.
        If isOpen1 Then
            isOpen1 = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"c
        Else
            isOpen1 = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = ""
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' FromArgb takes alpha first, so this lays the given colour at alpha 10 of 255 behind the
        ' icon while the pointer is over it.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Restores the same background that CheckedChanged sets while the checkbox is ticked.
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' The module address goes into WriteModaddr rather than into a ConfigList slot, and only
        ' when this button is clicked.
        WriteModaddr = EditConfig_1.CValue
    End Sub

    Private Sub Frm_Module_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        '切换到Frm_Module界面时，读取模块选项
        If Me.Visible = True Then
            ' This runs on both show and hide, but only acts on show. True refreshes the controls
            ' from ConfigList and False saves the controls into it, so the flag must be set before
            ' the form is made visible.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        warnFrmShow = True
        ' ShowDialog blocks until warnFrm closes, so warnFrmShow stays True for exactly as long as
        ' the dialog is open.
        warnFrm.ShowDialog()
        warnFrmShow = False
    End Sub

    Private Sub Panel6_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel6.Paint

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub EditConfig_1_Load(sender As Object, e As EventArgs) Handles EditConfig_1.Load

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Shared by all three port boxes. Char.IsControl lets backspace and Ctrl key combinations
    ''' through; text that arrives by pasting is checked by the TextChanged handlers below instead.
    ''' </summary>
    Private Sub txt_Port1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Port3.KeyPress, txt_Port2.KeyPress, txt_Port1.KeyPress
        ' 限制仅允许数字输入
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clamps the port to 1 to 65535, so 0 becomes 1 and 70000 becomes 65535. Text that does not
    ''' parse is replaced by the default 502; this includes an empty box and numbers too large for
    ''' Integer such as 99999999999, so clearing the box resets it. Each assignment raises the event
    ''' again, and the new text is already in range, so the second pass changes nothing.
    ''' </summary>
    Private Sub txt_Port1_TextChanged(sender As Object, e As EventArgs) Handles txt_Port1.TextChanged
        Dim port As Integer
        If Integer.TryParse(txt_Port1.Text, port) Then
            If port < 1 Then
                txt_Port1.Text = "1"
            ElseIf port > 65535 Then
                txt_Port1.Text = "65535"
            End If
        Else
            txt_Port1.Text = "502"
        End If
    End Sub

    ''' <summary>
    ''' Same rules as txt_Port1_TextChanged, with 503 as the default for the port stored in slot 37.
    ''' </summary>
    Private Sub txt_Port2_TextChanged(sender As Object, e As EventArgs) Handles txt_Port2.TextChanged
        Dim port As Integer
        If Integer.TryParse(txt_Port2.Text, port) Then
            If port < 1 Then
                txt_Port2.Text = "1"
            ElseIf port > 65535 Then
                txt_Port2.Text = "65535"
            End If
        Else
            txt_Port2.Text = "503"
        End If
    End Sub

    ''' <summary>
    ''' Same rules again, with 504 as the default for the port stored in slot 60.
    ''' </summary>
    Private Sub txt_Port3_TextChanged(sender As Object, e As EventArgs) Handles txt_Port3.TextChanged
        Dim port As Integer
        If Integer.TryParse(txt_Port3.Text, port) Then
            If port < 1 Then
                txt_Port3.Text = "1"
            ElseIf port > 65535 Then
                txt_Port3.Text = "65535"
            End If
        Else
            txt_Port3.Text = "504"
        End If
    End Sub

End Class
