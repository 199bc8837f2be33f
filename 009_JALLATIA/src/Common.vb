' Shared helpers for a desktop tool that talks to a controller module over a serial port, Modbus
' TCP, USB or CAN. SysInit loads connection, language and password settings at startup, OpenCom
' prepares the selected link, and ReadMoudleInfo reads the module's identity block and checks this
' program's version against the minimum the module reports. ReadWritePic sends framed requests
' protected by a Modbus CRC-16 built with Calc_CRC and ShiftR, splitting long writes into chunks,
' and WritePicture drives it through a fixed series of requests to upload PicData. CRCH/CRCL,
' Com_Err, Com_Hold and the Tmr_Rxd flag are module-level state, so two of these exchanges
' interleaved would corrupt each other's CRC and waits. The remaining routines read and write XML
' settings or project files and format numbers and times for display.
Imports System.Threading
Imports System.Text
Imports System.Timers
Imports System.IO
Imports System.Xml
Imports NorleNix
Module Common

    Public writePicFunc As Boolean = False
    ''' <summary>
    ''' Set False by ReadMoudleInfo after it shows the version-too-low message, and set back to True
    ''' when the module read fails or returns an all-zero block.
    ''' </summary>
    Public tipProductVerLow As Boolean = True '解决比较频繁的提示产品版本过低问题


    ''' <summary>
    ''' 系统初始化
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SysInit()

        ' More than one process with this executable's name means another copy is running; the
        ' user is warned and the main form is closed, with closeWithNoAlert raised before Close.
        Dim ModName As String = Process.GetCurrentProcess().ProcessName
        Dim count As Integer = Process.GetProcessesByName(ModName).Length
        If count > 1 Then
            MsgBox(Info(Parameter.info_Text.应用程序已打开))
            closeWithNoAlert = True
            Call FrmMain.Close()
        End If

        ModName = Nothing
        count = Nothing
        '选择默认的模块地址
        Dim addr As Short = Nothing
        ' Fills the module address drop-down with 1 through 254; BeginUpdate/EndUpdate suppress a
        ' repaint for each of the 254 additions.
        With FrmMain.ModAddrToolStripComboBox
            .BeginUpdate()
            For addr = 1 To 254
                .Items.Add(addr)
            Next
            .EndUpdate()
        End With


        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "SysInit()开始初始化参数")
        ' Any exception while loading jumps to the catch block, which keeps whatever was already
        ' assigned and overwrites only the name, address, port, baud rate, stop bits and language.
        Try
            ContrConfigName = My.Settings.ModName
            ModAddr = My.Settings.ModAddr
            Language = My.Settings.Language
            InitValue(1) = My.Settings.Language
            ComPort = My.Settings.ComPort
            OperatePW(0, 0) = My.Settings.User1
            OperatePW(0, 1) = My.Settings.User2
            OperatePW(1, 0) = My.Settings.Admin
            _BaudRate = My.Settings.BaudRate
            _Parity = My.Settings.Parity
            _StopBits = My.Settings.StopBits
            ip1 = My.Settings.ip1
            ip2 = My.Settings.ip2
            ip3 = My.Settings.ip3
            ip4 = My.Settings.ip4
            port = My.Settings.port

            _CAN_DeviceType = My.Settings.CAN_DeviceType
            _CAN_DeviceInd = My.Settings.CAN_DeviceInd
            _CAN_CANInd = My.Settings.CAN_CANInd
            debugFlag = My.Settings.Log
            debugLogFile = My.Settings.Log
            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "My.Settings.BaudRate" & My.Settings.BaudRate)
            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "SysInit()初始化参数完毕")
        Catch ex As Exception
            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "SysInit()初始化参数失败")
            ContrConfigName = "HBCU100"
            ModAddr = 1
            ComPort = "COM1"
            _BaudRate = 9600
            _StopBits = 1

            ' The first two letters of the UI culture name decide the language, so any culture
            ' starting with zh (zh-CN, zh-TW and so on) gets simplified Chinese and every other
            ' culture gets English.
            If (Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2)) = "zh" Then
                Language = _Language.简体中文
            Else
                Language = _Language.英文
            End If
        End Try

        ' Only 9600, 19200 and 115200 are accepted; any other stored rate, such as 38400, is
        ' logged and replaced by 9600.
        If _BaudRate <> 9600 And _BaudRate <> 19200 And _BaudRate <> 115200 Then
            debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "初始化_BaudRate遇到非法值 " & _BaudRate)
            _BaudRate = 9600
        End If

        '测试
        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & vbCrLf & "ContrConfigName" & vbTab & ContrConfigName & vbCrLf & _
                        "ModAddr" & vbTab & ModAddr & vbCrLf & _
                        "Language" & vbTab & Language & vbCrLf & _
                        "ComPort" & vbTab & ComPort & vbCrLf & _
                        "_BaudRate" & vbTab & _BaudRate & vbCrLf & _
                        "_Parity" & vbTab & _Parity & vbCrLf & _
                        "debugFlag" & vbTab & debugFlag)

    End Sub


    ''' <summary>
    ''' Variant of SysInit that reads the same settings from a Config.xml file instead of
    ''' application settings, after the same single-instance check and address list fill.
    ''' </summary>
    Public Sub SysInit_back()
        Dim count As Integer
        Dim ModName As String = Process.GetCurrentProcess().ProcessName
        count = Process.GetProcessesByName(ModName).Length
        If count > 1 Then
            MsgBox(Info(Parameter.info_Text.应用程序已打开))
            Call FrmMain.Close()
        End If

        ModName = Nothing
        count = Nothing
        '选择默认的模块地址
        Dim addr As Short = Nothing
        With FrmMain.ModAddrToolStripComboBox
            .BeginUpdate()
            For addr = 1 To 254
                .Items.Add(addr)
            Next
            .EndUpdate()
        End With
        ' Prefers Config.xml in the all-users application data folder and falls back to the one
        ' beside the executable when that file does not exist.
        Dim configPath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Config.xml"


        If File.Exists(configPath) Then


        Else
            configPath = Application.StartupPath & "\Config.xml"

        End If


        Try
            Dim xmlDoc As New System.Xml.XmlDocument
            ' Clearing XmlResolver stops the loader from fetching external DTDs or entities
            ' referenced by the file.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(configPath)
            Dim node As System.Xml.XmlNode = Nothing

            ' Every node but Log is required: SelectSingleNode returns Nothing for a missing
            ' element and reading InnerText then throws into the defaults block. Val turns
            ' non-numeric text into 0.
            node = xmlDoc.SelectSingleNode("//ModName")
            ContrConfigName = node.InnerText

            node = xmlDoc.SelectSingleNode("//ModAddr")
            ModAddr = Val(node.InnerText)

            node = xmlDoc.SelectSingleNode("//Language")
            Language = Val(node.InnerText)

            node = xmlDoc.SelectSingleNode("//ComPort")
            ComPort = node.InnerText

            node = xmlDoc.SelectSingleNode("//User1")
            OperatePW(0, 0) = node.InnerText

            node = xmlDoc.SelectSingleNode("//User2")
            OperatePW(0, 1) = node.InnerText

            node = xmlDoc.SelectSingleNode("//Admin")
            OperatePW(1, 0) = node.InnerText

            node = xmlDoc.SelectSingleNode("//BaudRate")
            _BaudRate = Val(node.InnerText)

            node = xmlDoc.SelectSingleNode("//Parity")
            _Parity = Val(node.InnerText)

            node = xmlDoc.SelectSingleNode("//Log")
            ' Log is optional; only the text true, in any case and with surrounding spaces
            ' ignored, turns logging on, and nothing here turns it off.
            If Not node Is Nothing Then
                If node.InnerText.ToLower.Trim = "true" Then
                    debugFlag = True
                    debugLogFile = True
                End If
            End If

        Catch ex As Exception

            ContrConfigName = "HAT880"
            ModAddr = 1
            ComPort = "COM1"
            _BaudRate = 9600
            If (Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2)) = "zh" Then
                Language = _Language.简体中文
            Else
                Language = _Language.英文
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Writes the settings to Config.xml in the all-users application data folder, taking BaudRate
    ''' and Parity from the live serial port rather than from _BaudRate/_Parity, so the file
    ''' reflects the port as configured at save time.
    ''' </summary>
    Public Sub SaveConfig_back()
        Dim configPath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Config.xml"
        debugPrint("关闭窗口时,保存文件在" & configPath)
        Using writer As XmlWriter = XmlWriter.Create(configPath)
            writer.WriteStartElement("Config")
            writer.WriteElementString("ModName", ContrConfigName)
            writer.WriteElementString("ModAddr", ModAddr)
            writer.WriteElementString("Language", Language)
            writer.WriteElementString("ComPort", ComPort)
            writer.WriteElementString("User1", OperatePW(0, 0))
            writer.WriteElementString("User2", OperatePW(0, 1))
            writer.WriteElementString("Admin", OperatePW(1, 0))
            writer.WriteElementString("BaudRate", COM.BaudRate)
            writer.WriteElementString("Parity", COM.Parity)
            debugPrint("@@@@@@@@@@@@保存Parity为" & COM.Parity)
            ' Log is written True only when both debugFlag and debugLogFile are set.
            If debugFlag And debugLogFile Then
                writer.WriteElementString("Log", "True")
            Else
                writer.WriteElementString("Log", "False")
            End If
            writer.WriteEndElement()

            writer.Flush()
        End Using
    End Sub
    ''' <summary>
    ''' Returns True once the project file is flushed; it stays False when the name is shorter than
    ''' five characters or does not end in .hgm. Exceptions from the writer are not caught here and
    ''' reach the caller.
    ''' </summary>
    Public Function SaveFile(ByVal FileName As String) As Boolean
        '保存配置文件
        Dim ii As Integer = 0
        SaveFile = False

        If Len(FileName) >= 5 Then
            ' Takes the last four characters and compares them in lower case, so .HGM also passes;
            ' for a.hgm, Mid(name, 2, 4) gives .hgm.
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function

            ReadValueFlag = False '保存时，UI界面数据不再刷新
            UI_Set_fr_From()
            Dim xmlSetting As XmlWriterSettings = New XmlWriterSettings()
            xmlSetting.Indent = True    '自动换行，自动缩进
            ' Produces a Controller root holding an Info element with the program version and
            ' controller name, followed by a Config element.
            Using writer As XmlWriter = XmlWriter.Create(FileName, xmlSetting)

                writer.WriteStartElement("Controller")
                writer.WriteStartElement("Info")
                writer.WriteElementString("Version", Application.ProductVersion)
                writer.WriteElementString("ConName", ContrConfigName)
                writer.WriteEndElement()

                writer.WriteStartElement("Config")

                writer.WriteEndElement()

                writer.WriteEndElement()

                writer.Flush()

                SaveFile = True
            End Using
        End If
    End Function

    ''' <summary>
    ''' Writes Count + 1 children (the bound is inclusive), each named N plus a four-digit index
    ''' with InDataConfig(PY + i) in a Value attribute; Count = 2 and PY = 100 give N0000 to N0002
    ''' from entries 100 to 102. RConfig reads this layout back.
    ''' </summary>
    Private Sub WriteConfig(ByVal writer As XmlWriter, ByVal strName As String, ByVal PY As Short, ByVal Count As Integer)
        Dim i As Integer
        writer.WriteStartElement(strName)
        For i = 0 To Count
            writer.WriteStartElement("N" & Format(i, "0000"))
            writer.WriteAttributeString("Value", InDataConfig(PY + i))
            writer.WriteEndElement()
        Next i
        writer.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Returns the trimmed ConName of a project file without changing any state; on a load error or
    ''' a missing element it shows the open-error message and returns Nothing.
    ''' </summary>
    Public Function LoadConfigsName(ByVal FileName As String) As String
        Dim strConName As String = Nothing
        Dim ii As Integer = 0
        Dim xmlDoc As New System.Xml.XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            Dim node As System.Xml.XmlNode = Nothing

            node = xmlDoc.SelectSingleNode("//ConName")
            strConName = Trim(node.InnerText)
            Return strConName
        Catch ex As Exception
            MsgBox(Info(Parameter.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
            Return strConName
        Finally
            xmlDoc = Nothing
        End Try
    End Function


    Public Function LoadConfigs(ByVal FileName As String) As Boolean
        Dim ii As Integer = 0
        Dim xmlDoc As New System.Xml.XmlDocument
        Try
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            Dim node As System.Xml.XmlNode = Nothing
            Dim strVal As String
            Dim TypeErr As Boolean

            node = xmlDoc.SelectSingleNode("//ConName")
            strVal = Trim(node.InnerText)
            TypeErr = False
            ' One specific controller name in the file skips the match check, so such a file is
            ' accepted whatever ContrConfigName holds; any other mismatch shows the
            ' wrong-file-type message and returns False before anything is changed.
            If strVal = "HBCU100" Then TypeErr = True
            If Not TypeErr Then
                If strVal <> ContrConfigName Then '控制器类型错误
                    MsgBox(Info(Parameter.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
                    Return False
                End If
            End If

            '机组描述
            If strVal <> ContrConfigName Then
                ' ContrConfigName is updated before the descriptions are read, so a file missing
                ' Description1 or Description2 leaves the new name in place while the function
                ' reports False.
                ContrConfigName = strVal
            End If
            node = xmlDoc.SelectSingleNode("//Description1")
            Config_string.控制器描述1 = node.InnerText.Trim()

            node = xmlDoc.SelectSingleNode("//Description2")
            Config_string.控制器描述2 = node.InnerText.Trim()

            Return True
        Catch ex As Exception
            MsgBox(Info(Parameter.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
            Return False
        Finally
            xmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Child nodes are taken in document order, not by their N-number names, into InDataConfig from
    ''' index PY, stopping after Count + 1 entries; a missing element or Value attribute throws to
    ''' the caller.
    ''' </summary>
    Private Sub RConfig(ByVal xmlDoc As System.Xml.XmlDocument, ByVal strName As String, ByVal PY As Short, ByVal Count As Integer)
        Dim node As System.Xml.XmlNode = Nothing
        Dim ChildNode As System.Xml.XmlNode = Nothing
        Dim i As Integer

        node = xmlDoc.SelectSingleNode("//" & strName)


        i = 0
        For Each ChildNode In node.ChildNodes
            InDataConfig(PY + i) = Val(ChildNode.Attributes.Item("Value").Value)
            i = i + 1
            If i > Count Then Exit For
        Next

    End Sub
    ''' <summary>
    ''' Prepares the link named by ComPort and returns whether it is usable. The TCP/IP, USB and CAN
    ''' modes close the serial port if it is open; USB and CAN report success without opening
    ''' anything here.
    ''' </summary>
    Public Function OpenCom() As Boolean
        On Error GoTo L0
        OpenCom = False

        If ComPort = "TCP/IP" Then
            If COM.IsOpen Then COM.Close()
            USB_Com = False
            ' A connected client is reused. A client still connecting makes the call return False
            ' without starting a second connection; otherwise the old client is disconnected and
            ' discarded.
            If Not TCPClient Is Nothing Then
                If TCPClient.Connected Then
                    Com_Err = False
                    Return True
                Else
                    If TCPClient.AsynConnecting Then Return False
                    Call TCPClient.DisConnect()
                    TCPClient = Nothing
                End If
            End If

            Dim ipAddress As String = FrmMain.IpAddr1.IpAddress
            Dim port As UInt16 = Val(FrmMain.txt_Port.Text)
            ' Only one controller name passes the port typed in the port box; every other name
            ' uses the one-argument constructor.
            If ContrConfigName = "HBAU200" Then
                TCPClient = New ModbusTCP(ipAddress, port)
            Else
                TCPClient = New ModbusTCP(ipAddress)
            End If
            ' Success is reported once Connect returns without error; the Connected check at the
            ' top of the next call shows whether the link actually came up.
            Call TCPClient.Connect()
            Com_Err = False
            Return True
        End If

        If ComPort = "USB" Then
            If COM.IsOpen Then COM.Close()
            Com_Err = False
            Return True
        End If

        If ComPort = "CAN" Then
            If COM.IsOpen Then COM.Close()
            Com_Err = False
            Return True
        End If
        ' Serial: an open port with the right name is reused and an open port with another name is
        ' closed and reopened. A closed port that already failed under this same name returns
        ' False without a new attempt until Com_Err is cleared or ComPort changes.
        If COM.IsOpen Then '串口已打开
            If COM.PortName <> ComPort Then
                COM.Close()
            Else
                Com_Err = False
                Return True
            End If
        Else
            If Com_Err And COM.PortName = ComPort Then
                Return False '串口已经出错
            End If
        End If
        COM.PortName = ComPort
        COM.Open()
        Com_Err = False
        Return True
' Any runtime error above lands here: the port is closed, the error text is shown, and Com_Err is
' set so later serial calls on the same port fail at once.
L0:

        COM.Close()

        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function

    ''' <summary>
    ''' Adds one byte to the Modbus CRC-16 in the module-level CRCH:CRCL pair. Callers set both
    ''' halves to &amp;HFF before the first byte. Each of the 8 rounds shifts the 16-bit value right
    ''' and, when the bit shifted out was 1, XORs it with &amp;HA001 (&amp;HA0 into the high byte,
    ''' &amp;H01 into the low). Frames carry CRCL first, then CRCH.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim Count As Integer

        CRCL = CRCL Xor Va
        For Count = 0 To 7
            If (CRCL And &H1) = &H1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next Count
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit. The low byte is shifted before the high
    ''' byte's bit 0 is carried into its bit 7, and the high byte last. For example, VH=&amp;H01 and
    ''' VL=&amp;H02 give VH=&amp;H00 and VL=&amp;H81.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ &H2
        If (VH And &H1) = &H1 Then VL = VL Or &H80
        VH = VH \ &H2
    End Sub



    ''' <summary>
    ''' Reinterprets an unsigned 32-bit value as two's-complement signed: 4294967295 gives -1 and
    ''' 2147483648 gives -2147483648, while values below 2^31 are unchanged.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= 2147483648.0 Then
            Return Data - 4294967296.0
        Else
            Return CInt(Data)
        End If
    End Function
    ''' <summary>
    ''' Same reinterpretation for 16 bits: 65535 gives -1 and 32768 gives -32768.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then
            Return Data - 65536
        Else
            Return CShort(Data)
        End If
    End Function
    ''' <summary>
    ''' Inverse of Cint16: -1 gives 65535 and -32768 gives 32768; non-negative values pass through
    ''' unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return CUShort(Data)
        End If
    End Function
    ''' <summary>
    ''' Values below 32768 are shown with two decimals, so 1234 gives 12.34. With bit 15 set, that
    ''' bit is cleared and the rest is shown with one decimal, so 34002 (&amp;H8000 + 1234) gives
    ''' 123.4.
    ''' </summary>
    Public Function Calc_Current(ByVal Data As UInt16) As String
        If Data < 32768 Then '表示正值
            Return Format(Data / 100, "0.00")

        Else
            Return Format((Data And &H7FFF) / 10, "0.0")

        End If

    End Function
    ''' <summary>
    ''' Returns bit D of Data with D taken modulo 16, so D = 17 tests bit 1. Shift binds tighter
    ''' than And, so the test is (Data &gt;&gt; n) And 1.
    ''' </summary>
    Public Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        Return IIf((Data >> (D Mod 16) And 1) = 1, True, False)
    End Function
    ''' <summary>
    ''' Always divides by 100 but picks precision by magnitude: up to 999 shows two decimals (123
    ''' gives 1.23), up to 9999 shows one (1234 gives 12.3), and larger values give the integer
    ''' quotient (12345 gives 123).
    ''' </summary>
    Public Function Calc_Point(ByVal Data As UInt16) As String
        '根据小数点处理
        If Data <= 999 Then
            Return Format(Data / 100, "0.00")

        ElseIf Data <= 9999 Then
            Return Format(Data / 100, "0.0")
        ElseIf Data <= 99999 Then
            Return (Data \ 100)

        Else
            Return "--"
        End If
    End Function
    ''' <summary>
    ''' Only ever widens the drop-down. MaxLen starts at the current DropDownWidth and grows to the
    ''' widest item text, plus the scroll bar width when there are more items than MaxDropDownItems.
    ''' An item that is not a String makes the loop throw, and the width found so far is kept.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' 计算文字最大长度，自动调整ListBox的宽度（仅对ListBox不够宽的情况下才进行自动调整，如果ListBox默认宽度设置太宽则保留原宽度）
        Dim MaxLen As Short = Com.DropDownWidth
        Dim TempLen As Short = 0
        Dim Graph As System.Drawing.Graphics

        Dim FM As Font = Com.Font
        Dim iSBW As Integer
        Graph = Com.CreateGraphics()
        iSBW = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            Dim s As String
            For Each s In Com.Items
                If Not s Is Nothing Then
                    TempLen = Graph.MeasureString(s.ToString.Trim, FM).Width + iSBW
                    If MaxLen < TempLen Then
                        MaxLen = TempLen
                    End If
                End If
            Next
            Com.DropDownWidth = MaxLen
        Catch ex As Exception
            Com.DropDownWidth = MaxLen
        End Try
        Graph.Dispose()

    End Sub
    ''' <summary>
    ''' Splits minutes into days, hours and minutes, omitting zero parts and leaving a trailing
    ''' space, so 1505 gives 1d 1h 5min. Zero returns 0min, and negative input gives an empty string
    ''' because no part is then above zero.
    ''' </summary>
    Public Function DisplayTime_min(ByVal mins As Integer) As String
        Dim min, hr, day As Integer
        If mins = 0 Then Return "0min"
        min = mins Mod 60
        hr = (mins \ 60) Mod 24
        day = mins \ 1440

        Dim strTime As String = ""
        If day > 0 Then strTime = day & "d "
        If hr > 0 Then strTime &= hr & "h "
        If min > 0 Then strTime &= min & "min "
        Return strTime
    End Function
    ''' <summary>
    ''' Same for seconds: 90061 gives 1d 1h 1min 1s with a trailing space, and 0 returns 0s.
    ''' </summary>
    Public Function DisplayTime_sec(ByVal secs As Integer) As String
        Dim sec, min, hr, day As Integer
        If secs = 0 Then Return "0s"
        sec = secs Mod 60
        min = (secs \ 60) Mod 60
        hr = (secs \ 3600) Mod 24
        day = secs \ 86400

        Dim strTime As String = ""
        If day > 0 Then strTime = day & "d "
        If hr > 0 Then strTime &= hr & "h "
        If min > 0 Then strTime &= min & "min "
        If sec > 0 Then strTime &= sec & "s "
        Return strTime
    End Function
    ''' <summary>
    ''' Returns the entry for the current Language from three parallel arrays. The bound check uses
    ''' only the simplified-Chinese array, so the other two must be at least as long. An index past
    ''' the end returns asterisks.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        If Index > Str_C.Length - 1 Then Return "******"

        If Language = _Language.简体中文 Then
            Return Str_C(Index)
        ElseIf Language = _Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function
    ''' <summary>
    ''' Formats each byte as two upper-case hex digits preceded by a space, so {1, 171} gives ' 01
    ''' AB'; Nothing or an empty array returns an empty string.
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        'ReadWriteData 发送把数据变为16进制的形式........
        Dim ss As String = ""
        Dim s As String = ""
        If data Is Nothing = False AndAlso data.Length > 0 Then
            For Each m As Byte In data
                s = Hex(m)
                If s.Length = 1 Then
                    s = "0" & s
                End If
                ss = ss & " " & s
            Next
        End If
        Return ss
    End Function
    ''' <summary>
    ''' Sends a function 9 or 10 request, then waits for the reply, retrying and chunking as needed.
    ''' L03 starts a chunk, L02 builds and sends it and is also the retry target, L0 waits for the
    ''' reply, L04 moves to the next chunk, and L1 is the single exit, which sets ComData_Err from
    ''' the result and clears Com_Hold. The result stays False until a chunk's reply is accepted.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, _
        ByVal FunNum As Byte, _
        ByVal StartAddr As UInt64, _
        ByVal ByteLen As Integer, _
        Optional ByVal ByteStr As String = "0", _
        Optional ByVal BarValueStart As Integer = -1, _
        Optional ByVal BarValueEnd As Integer = 100) As Boolean
        Dim BarValue As UInt16


        debugPrint("#######开机界面操作")
        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr _
                                       & "长度" & ByteLen & "内容" & ByteStr)
        Dim TxdByte() As Byte = New Byte() {0}

        Dim ByteTxd As UInt16 = 0
        Dim Count2 As UInt16
        Dim Count3 As UInt16
        Dim Count4 As UInt16
        Dim ByteRxd As UInt16 = 0
        ' All chunks of one call share these three attempts. Each timeout or bad CRC uses one, and
        ' the third failure exits through L1.
        Dim ReTryNum As Byte = 3
        Dim DataStart As Byte = 3
        Dim DeltaData As UInt16 = &H34

        Dim TimeLong As Long
        Dim MinRxdPack As UInt16 '最小接收数据包个数
        MinRxdPack = 0
        Dim TotalDL As Integer = ByteLen

        Dim BarValueForDisp As Integer '用于进度条显示，使数据每涨1%，再切换数据


        Dim OrgDL As UInt16 '记录原始的数据长度
        OrgDL = CType(ByteLen, UInt16)
        On Error GoTo L1
        ' Com_Hold stays True for the whole exchange and is cleared at L1; the On Error handler
        ' also jumps to L1.
        Com_Hold = True

L03:          '数据过长时需要分多次传输
        ' Chunks are 240 bytes, or 52 over USB, where the address and YzCode are also forced to 0.
        ' With ByteLen = 500 over serial, chunks of 240, 240 and 20 bytes go out at offsets
        ' (ByteRxd) 0, 240 and 480.
        DeltaData = 240
        If USB_Com Then
            DeltaData = 52
            Addr = 0
            YzCode = 0
        End If
        If ByteLen > DeltaData Then
            Count4 = DeltaData
        Else
            Count4 = ByteLen

        End If

        ' Progress scaled to a caller-given range from ByteRxd/OrgDL; callers passing
        ' BarValueStart = -1 skip it.
        If BarValueStart >= 0 And BarValueEnd <= 100 Then
            BarValue = (BarValueEnd - BarValueStart) * ByteRxd / OrgDL + BarValueStart
            SetProgressBarValue(BarValue)
        End If

L02:
        ComCmd.WritePicture = False
        ' Before each send or resend, a flagged link error or a disconnected TCP client ends the
        ' call at once.
        If Com_Err Then GoTo L1
        If Not USB_Com And TCP_IP Then
            If Not TCPClient Is Nothing Then
                If Not TCPClient.Connected Then
                    GoTo L1
                End If
            End If
        End If

        ' Function 9 frame, 10 bytes: address, function, the 32-bit start address high byte first,
        ' a 16-bit length from Count4, then the CRC of the first 8 bytes, low byte first.
        If FunNum = 9 Then
            ReDim TxdByte(9)

            TxdByte(0) = Addr
            TxdByte(1) = FunNum
            TxdByte(2) = StartAddr >> 24
            TxdByte(3) = (StartAddr >> 16) And &HFF
            TxdByte(4) = (StartAddr >> 8) And &HFF
            TxdByte(5) = StartAddr And &HFF
            TxdByte(6) = Count4 >> 8
            TxdByte(7) = Count4 And &HFF
            CRCH = &HFF
            CRCL = &HFF
            Count2 = 0
            Do
                Calc_CRC(TxdByte(Count2))
                Count2 = Count2 + 1
            Loop Until Count2 > 7

            TxdByte(8) = CRCL
            TxdByte(9) = CRCH
        ElseIf FunNum = 10 Then

            ' Function 10 frame, 9 + Count4 bytes: address, function, the 32-bit address plus
            ' ByteRxd so each chunk lands after the previous one, a one-byte count, Count4 data
            ' bytes and the CRC. Data comes from ByteStr, two hex digits per byte, starting at
            ' character 2 * ByteRxd; the second 240-byte chunk starts at character 480.
            ReDim TxdByte(6 + Count4 + 1 + 1)

            TxdByte(0) = Addr
            TxdByte(1) = FunNum
            TxdByte(2) = (StartAddr + ByteRxd) >> 24
            TxdByte(3) = ((StartAddr + ByteRxd) >> 16) And &HFF
            TxdByte(4) = ((StartAddr + ByteRxd) >> 8) And &HFF
            TxdByte(5) = ((StartAddr + ByteRxd)) And &HFF
            TxdByte(6) = Count4

            If Count4 = 0 Then
                TxdByte(7) = CType("&h" + ByteStr.Substring(2 * ByteRxd, 2), Byte)
            ElseIf Count4 >= 1 Then
                For Count2 = 0 To Count4 - 1
                    TxdByte(7 + Count2) = CType("&h" + ByteStr.Substring(2 * Count2 + ByteRxd * 2, 2), Byte)
                Next Count2

            End If

            CRCH = &HFF
            CRCL = &HFF
            For Count2 = 0 To 6 + Count4

                Calc_CRC(TxdByte(Count2))
            Next Count2


            TxdByte(7 + Count4) = CRCL
            TxdByte(7 + Count4 + 1) = CRCH
        End If
        ' Chunk progress is shown once the first chunk is done. With TotalDL = 500 and 260 bytes
        ' left, 100 - 260 * 100 / 500 gives 48 percent.
        If TotalDL <> 0 And TotalDL <> ByteLen Then
            BarValueForDisp = 100 - (ByteLen * 100 / TotalDL)
            SetProgressBarValue(BarValueForDisp)
            debugPrint("ByteLen数值" & ByteLen)
            debugPrint("TotalDL数值" & TotalDL)
        End If

        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(TxdByte))
        ' USB sends one report. Serial clears both buffers, sets a 1 s write timeout and a 2 s
        ' read timeout, and writes the frame. TCP hands the request to the Modbus TCP client.
        If USB_Com Then
            If WriteReport(TxdByte) = 0 Then GoTo L1
        Else
            If TCP_IP = False Then
                debugPrint("发送波特率" & COM.BaudRate)
                COM.WriteTimeout = 1000
                COM.ReadTimeout = 2000
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(TxdByte, 0, TxdByte.Length)
            Else
                If TCPClient Is Nothing Then GoTo L1
                Thread.Sleep(100)
                debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic" & vbTab & "TCP_IP发送数据" & vbTab & "起始地址：" & StartAddr + ByteRxd & "功能码：" & FunNum & "数据长度：" & Count4)
                ' For any function but 10, the loop waits for the client's ReadSuccess while
                ' pumping UI messages. Tmr_Rxd is armed for 5 s, and Tmr_Rxd_Flag turning True is
                ' treated as a timeout that costs one attempt. On success the client's reply
                ' replaces TxdByte.
                Call TCPClient.WriteAsyncData(Addr, StartAddr + ByteRxd, Count4, FunNum, TxdByte)
                If FunNum <> 10 Then
                    Tmr_Rxd_Flag = False
                    Tmr_Rxd.Interval = 5000
                    Tmr_Rxd.Enabled = True
                    Do Until Tmr_Rxd_Flag
                        If Not TCPClient Is Nothing Then
                            If TCPClient.ReadSuccess = True Then
                                TxdByte = TCPClient.ReadData
                                Exit Do
                            End If
                        End If
                        Application.DoEvents()
                    Loop
                    If Tmr_Rxd_Flag Then
                        ReTryNum = ReTryNum - 1
                        If ReTryNum <= 0 Then
                            GoTo L1
                        End If
                        GoTo L02
                    End If
                End If

                Tmr_Rxd.Enabled = False
            End If
        End If

L0:
        ' Serial and USB reuse TxdByte as the receive buffer, sized to the expected reply: 10
        ' bytes for function 9 and 9 for function 10.
        If Not TCP_IP Then
            If FunNum = 9 Then
                ReDim TxdByte(9)
            ElseIf FunNum = 10 Then
                ReDim TxdByte(8)
            End If
        End If

        ' Timeouts compare DateTime ticks of 100 ns, so 20,000,000 ticks is 2 seconds.
        TimeLong = Now.Ticks

        If USB_Com Then
            Do
                If ReadReport(TxdByte) Then
                    ' A report whose bytes 1 to 6 are all zero is read once more after 200 ms and
                    ' then accepted whatever it holds.
                    If TxdByte(1) = 0 And TxdByte(2) = 0 And TxdByte(3) = 0 And TxdByte(4) = 0 And TxdByte(5) = 0 And TxdByte(6) = 0 Then
                        Thread.Sleep(200)
                        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic 收到全0数据, 则等待200ms再接收一次")
                        ReadReport(TxdByte)
                    End If
                    Exit Do
                End If
                If Now.Ticks - TimeLong > 20000000 Then
                    debugPrint("接收超时")
                    ReTryNum = ReTryNum - 1
                    If ReTryNum <= 0 Then GoTo L1
                    GoTo L02
                End If

            Loop

        Else '串口及TCP_IP通讯

            If Not TCP_IP Then

                ' Serial busy-waits until exactly the expected number of bytes is buffered. A
                ' shorter or longer reply after 2 s counts as a failed attempt, and the frame is
                ' resent.
                Do While COM.BytesToRead <> TxdByte.Length
                    If Now.Ticks - TimeLong > 20000000 Then
                        debugPrint("接收超时")
                        Exit Do
                    End If
                Loop

                If COM.BytesToRead = TxdByte.Length Then
                    COM.Read(TxdByte, 0, TxdByte.Length)
                Else
                    ReTryNum = ReTryNum - 1
                    If ReTryNum <= 0 Then
                        GoTo L1
                    End If
                    GoTo L02
                End If
            End If
        End If
        debugPrint(Format(Now(), "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic收到数据" & vbTab & ByteArray2HexString(TxdByte))
        ' Function 10 replies and all TCP replies are accepted without a CRC check. Other replies
        ' must end with the CRC of every byte before the last two, low byte then high.
        If FunNum = 10 Or TCP_IP Then
            ReadWritePic = True
            GoTo L04
        End If

        CRCH = &HFF
        CRCL = &HFF
        For Count3 = 0 To CUShort(TxdByte.Length - 3)
            Calc_CRC(TxdByte(Count3))
        Next Count3

        If TxdByte(TxdByte.Length - 2) = CRCL And TxdByte(TxdByte.Length - 1) = CRCH Then
            ReadWritePic = True

            GoTo L04
        End If

        ReTryNum = ReTryNum - 1
        If ReTryNum <= 0 Then
            GoTo L1
        End If
        GoTo L02

L04:
        ' While more is left than one chunk, the offset and remaining length are advanced and the
        ' next chunk is sent; otherwise control falls through to L1.
        If ByteLen > DeltaData Then
            ByteRxd = ByteRxd + DeltaData
            ByteLen = ByteLen - DeltaData
            GoTo L03
        End If

L1:  '系统出错
        If Not ReadWritePic Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Exit Function
    End Function

    ''' <summary>
    ''' Uploads NorleNix.Common.PicData as four requests in a fixed order. Each request is awaited,
    ''' and a 100 ms pause driven by Tmr_Rxd separates them; any failed request stops the sequence
    ''' and returns False. The ByteLen of each function 9 call goes out as the frame's length field.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Dim strWriteStr As String
        Dim i As Integer
        Dim j As Integer
        SetProgressBarValue(0)
        strWriteStr = ""
        ' Flattens PicData row by row into a hex string of two upper-case digits per byte, so a 2
        ' x 3 array gives 12 characters, which the write call sends as 6 bytes.
        For i = 0 To NorleNix.Common.PicData.GetLength(0) - 1
            For j = 0 To NorleNix.Common.PicData.GetLength(1) - 1
                strWriteStr = strWriteStr & (Right("0" & Hex(NorleNix.Common.PicData(i, j)), 2))
            Next
        Next

        '保存地址和长度
        If Not ReadWritePic(ModAddr, 9, &H803F000, 0, , -1, 100) Then
            Return False
        End If
        ' Each pause lasts until Tmr_Rxd_Flag turns True, and DoEvents keeps the UI responsive
        ' meanwhile.
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        Do Until Tmr_Rxd_Flag
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        '保存校验码
        If Not ReadWritePic(ModAddr, 9, &H803F000, 1, , -1, 100) Then
            Return False
        End If
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        Do Until Tmr_Rxd_Flag
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False
        '往EEPROM中写数据
        If Not ReadWritePic(ModAddr, 10, &H803F000, CInt(Len(strWriteStr) / 2), strWriteStr, -1, 100) Then
            Return False
        End If

        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 100
        Tmr_Rxd.Enabled = True
        Do While Not Tmr_Rxd_Flag
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        '开始发送图片
        If Not ReadWritePic(ModAddr, 9, &H803F800, 2, , -1, 100) Then
            Return False
        End If

        ' Progress was set to 0 at the start; -1 is passed only after all four requests have
        ' succeeded.
        Call SetProgressBarValue(-1)
        Return True

    End Function

    ''' <summary>
    ''' Returns False when the read fails, the block is all zero, or the module's minimum program
    ''' version is above this program's. In the first two cases TestConnect, tipProductVerLow and
    ''' notMatchVerFlag are set, so a later successful read can show the version warning again.
    ''' </summary>
    Public Function ReadMoudleInfo() As Boolean
        Dim tmpstr As String
        Dim notBlankFlag As Boolean
        Dim i As UInt16
        Dim maxLvs32 As UInt32 '小端
        Dim lvs32 As UInt32     '小端

        ReadMoudleInfo = False

        If Not ReadMoudleInfo2() Then
            TestConnect = True
            tipProductVerLow = True
            notMatchVerFlag = True
            Exit Function
        End If

        TestConnect = False
        ReadMoudleInfo = True
        ' ModuleData receives a copy of InData, and a block with every word zero is treated like
        ' no answer.
        InData.CopyTo(ModuleData, 0)
        notBlankFlag = True
        For Each i In ModuleData
            If i <> &H0 Then
                notBlankFlag = False
                Exit For
            End If
        Next

        If notBlankFlag Then
            TestConnect = True
            tipProductVerLow = True
            notMatchVerFlag = True
            Exit Function
        End If


        Dim cc As Short
        ' Text fields hold two characters per word, low byte first. Words 0 to 9 give a
        ' 20-character name and words 10 to 14 a 10-character version, both trimmed.
        tmpstr = "" '控制器名称
        For cc = 0 To 9 Step 1
            tmpstr = tmpstr & Chr((ModuleData(cc) And &HFF))
            tmpstr = tmpstr & Chr((ModuleData(cc) >> 8) And &HFF)
        Next
        ContrMonitorName = Trim(tmpstr)
        CurName = ContrMonitorName

        tmpstr = "" '软件版本号
        For cc = 10 To 14 Step 1
            tmpstr = tmpstr & Chr((ModuleData(cc) And &HFF)) 'Low byte first
            tmpstr = tmpstr & Chr((ModuleData(cc) >> 8) And &HFF)
        Next
        ContrMonitorSofVersion = Trim(tmpstr)

        '显示软件子类型、小版本号、
        ContrMonitorSubType = ModuleData(15)  'Hi byte: 子类型ID号. Low Byte: 小写字母. CP-> CP1, CP2...
        ' Word 16 holds the first two version parts and word 17 the last two; index 0, the low
        ' byte of word 16, is the part compared first below.
        ContrCompatibleUpperSoftVer(1) = (ModuleData(16) >> 8) And &HFF  'VX.??.?? Main version
        ContrCompatibleUpperSoftVer(0) = (ModuleData(16) And &HFF)
        ContrCompatibleUpperSoftVer(3) = (ModuleData(17) >> 8) And &HFF  'V?.??.XX	Sub version
        ContrCompatibleUpperSoftVer(2) = (ModuleData(17) And &HFF)

        ContrCustumFlag = ModuleData(18)  '用户定制信息
        CommContrSoftVersion = ModuleData(19)  '通用软件版本号

        ' The software date takes a 20 prefix on its year word. The hardware version is word 30
        ' divided by ten, so 12 gives V1.2.
        ContrMonitorSofVersionDate = "20" & Format(ModuleData(27), "00") & "-" & Format(ModuleData(28), "00") & "-" & Format(ModuleData(29), "00")
        ContrMonitorHardVersion = "V" & Format(ModuleData(30) / 10, "0.0")
        ContrMonitorHardVersionDate = Format(ModuleData(32), "00") & "-" & Format(ModuleData(33), "00") & "-" & Format(ModuleData(34), "00")

        '检测上位机软件版本是否与下位机匹配
        Dim appVersion(3) As Byte
        ' Each of the four ProductVersion parts is converted to a Byte, so every part must lie in
        ' 0..255; a larger part raises an overflow exception.
        Dim strArray() As String = New String(3) {}
        strArray = Application.ProductVersion.Split(".")
        appVersion(0) = strArray(0)
        appVersion(1) = strArray(1)
        appVersion(2) = strArray(2)
        appVersion(3) = strArray(3)

        ' Both versions are packed into 24-bit numbers from their first three parts, one byte
        ' each, so 1.2.3 becomes &H010203 = 66051 and the fourth part is ignored. A module minimum
        ' above the program's value fails; the message appears only while tipProductVerLow is
        ' True, which then becomes False.
        maxLvs32 = ContrCompatibleUpperSoftVer(0)
        maxLvs32 = maxLvs32 * &H100 + ContrCompatibleUpperSoftVer(1)
        maxLvs32 = maxLvs32 * &H100 + ContrCompatibleUpperSoftVer(2)

        lvs32 = appVersion(0)
        lvs32 = lvs32 * &H100 + appVersion(1)
        lvs32 = lvs32 * &H100 + appVersion(2)

        If maxLvs32 > lvs32 Then
            If tipProductVerLow Then
                MsgBox(Info(Parameter.info_Text.上位机版本过低_请升级) & "V" & ContrCompatibleUpperSoftVer(0) & "." & ContrCompatibleUpperSoftVer(1) & "." & _
                       ContrCompatibleUpperSoftVer(2) & "." & ContrCompatibleUpperSoftVer(3), MsgBoxStyle.Information)
                tipProductVerLow = False
                notMatchVerFlag = True
            End If
            Return False
        End If

        notMatchVerFlag = False

        ' With the custom flag set, compatibleVersion comes from word 19; otherwise it comes from
        ' word 25.
        If ContrCustumFlag Then
            compatibleVersion = CommContrSoftVersion
        Else
            compatibleVersion = ModuleData(25)
        End If

        SuperPassword = ModuleData(25) + ModuleData(30)


    End Function
    ''' <summary>
    ''' Reads the 40-word block at 50000, through the CAN helper when CAN is set and otherwise with
    ''' ReadWriteData function 4.
    ''' </summary>
    Public Function ReadMoudleInfo2() As Boolean
        If CAN Then
            Return HBMU300.CAN_BOOT_HBMU300.CAN_ModInfo(ModAddr, 50000, 40)
        Else
            Return ReadWriteData(ModAddr, 4, 50000, 40)
        End If
    End Function


    ''' <summary>
    ''' The password dialog is shown only when OperatePower is PassWordError or NoPassWord; any
    ''' other level returns True without asking.
    ''' </summary>
    Public Function showPassWordInput() As Boolean
        Dim tmpres As Boolean = True


        If OperatePower = _OperatePower.PassWordError Or OperatePower = _OperatePower.NoPassWord Then
            inPw.TopMost = True
            tmpres = (inPw.ShowDialog = Windows.Forms.DialogResult.OK)
        End If

        Return tmpres

    End Function

    ''' <summary>
    ''' Truncates sender.Text to fit MaxByte bytes in the system default code page, where one
    ''' character may take several bytes. The scan starts at MaxByte / 2 characters and keeps the
    ''' longest prefix that reaches MaxByte exactly or stays under it; with MaxByte = 20 and
    ''' two-byte characters, 10 characters remain. The caret is then moved to the end, and sender
    ''' must expose Text and SelectionStart.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim bytes_int As Integer
        If Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For Index As Integer = CInt(Int(MaxByte / 2)) To MaxByte
                bytes_int = Encoding.Default.GetBytes(Left(sender.Text, Index)).Length
                If bytes_int = MaxByte Then
                    sender.Text = Left(sender.Text, Index)
                    Exit Sub
                ElseIf bytes_int > MaxByte Then
                    sender.Text = Left(sender.Text, Index - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

    ''' <summary>
    ''' Returns the message for inftxt from Parameter's simplified Chinese, traditional Chinese or
    ''' English table, chosen by Language; every other language value gets English.
    ''' </summary>
    Public Function Info(ByVal inftxt As Parameter.info_Text) As String
        If Language = _Language.简体中文 Then
            Return Parameter.info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return Parameter.info_Text_TW(inftxt)
        Else
            Return Parameter.info_Text_E(inftxt)
        End If
    End Function

    Public Enum ReadRCCResult
        遥调遥控使能
        遥控不使能
        遥调不使能
        遥调遥控不使能
        通讯失败
    End Enum

    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum
    ''' <summary>
    ''' 读取控制器密码，与软件密码不一致时弹出密码界面
    ''' </summary>
    ''' <returns>返回是否通讯成功/密码是否正确</returns>
    ''' <remarks></remarks>
    Public Function ReadModulePassword() As ReadPWResult

        ' Function 3 reads one word at 50000 as the module password into ContrPassword. A mismatch
        ' with SoftPassword opens the password dialog, and cancelling it gives the wrong-password
        ' result.
        If Not ReadWriteData(ModAddr, 3, 50000, 1) Then
            Return ReadPWResult.通讯失败
        Else
            ContrPassword = InData(0)
            If ContrPassword <> SoftPassword Then
                If New Dialogs.InPW().ShowDialog = Windows.Forms.DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            Else
                Return ReadPWResult.密码正确
            End If

        End If
    End Function

    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
    End Sub

End Module
