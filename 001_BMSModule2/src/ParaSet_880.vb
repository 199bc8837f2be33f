''' <summary>
''' Holds the display text for a controller configuration program: message-box texts chosen by the
''' info_Text enum, and option lists for communication, switching, programmable inputs and outputs,
''' status readouts, scheduling and system settings. Almost every list comes as three parallel
''' arrays ending in _C, _TW and _E, holding simplified-character, traditional-character and English
''' text in the same order. One index therefore selects the same meaning in any language. The
''' position of an entry is the value it stands for, and many labels spell that value as a leading
''' number. The module has no methods. Every field is a Public module-level array, so any code in
''' the project can read or reassign it.
''' </summary>
Module ParaSet_880
#Region "参数"
    ''' <summary>
    ''' Message identifiers numbered 0 through 73 with no gaps. Each value is the position of its
    ''' text in info_Text_C, info_Text_TW and info_Text_E, so converting a member to Integer and
    ''' indexing an array gives its message. For example, 打印完毕 = 52 selects "Print Success!" from
    ''' the English array. A new message has to take the next number and be added at that same
    ''' position in all three arrays. Otherwise every lookup after it shows the wrong text.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        只能放置半行 = 72
        文件保存失败 = 73
    End Enum

    ''' <summary>
    ''' Simplified-character texts, 74 entries in info_Text order, so info_Text.读取配置完成 (8) yields
    ''' "读取配置完成!". Entry 12 joins two pieces with vbCrLf, so that prompt shows on two lines. Entries
    ''' 15 to 17 have spaced-out characters plus leading and trailing blanks that are part of the
    ''' displayed text. An entry's wording can differ from its enum name; for example, 未连接 (10)
    ''' holds the communication-fault text. What the user sees is the array entry, not the member
    ''' name.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", _
                                       "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", _
                                       "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!",
                                       "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出HAT600吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!",
                                       "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "文件保存失败"}
    ''' <summary>
    ''' Traditional-character version of info_Text_C, written line for line in the same order.
    ''' Adding or removing an entry here without the same change in the other two arrays moves every
    ''' later message out of step with the enum.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", _
                                       "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", _
                                       "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!",
                                       "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!",
                                       "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "文件保存失敗"}
    ''' <summary>
    ''' English texts, also 74 entries in enum order; for example, index 61 (网络连接超时) is "Network
    ''' Timeout". Entries 12, 20, 54 and 71 embed vbCrLf, so those prompts always break at the same
    ''' points. Keep the breaks in place when editing that text.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", _
                                       "Document type mistake!", "Open the document come amiss!", "Info", "Warn", "Error", "The data reads to complete!", _
                                       "The data writes in to complete!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELRCTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Clear eventLog failure!", _
                                       "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", _
                                       "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!",
                                       "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Save failure"}

    ''' <summary>
    ''' Serial parity choices. The index is the setting value, and each label starts with the same
    ''' digit: 0 is none, 1 is odd, 2 is even. A stored value outside 0 to 2 has no label, and using
    ''' it as an index raises IndexOutOfRangeException.
    ''' </summary>
    Public Partial_C() As String = {"0 无校验", "1 奇校验", "2 偶校验"}
    Public Partial_TW() As String = {"0 無校驗", "1 奇校驗", "2 偶校驗"}
    Public Partial_E() As String = {"0 None Parity", "1 Odd Parity", "2 Even Parity"}
    ''' <summary>
    ''' Remote-function choices, with the index as the value. Going by the labels, the codes combine
    ''' two switches: 1 disables remote control, 2 disables remote adjustment, and 3 = 1 + 2
    ''' disables both. Code 0 leaves both enabled.
    ''' </summary>
    Public Comm_FUN_C() As String = {"0 遥调遥控使能", "1 遥控不使能", "2 遥调不使能", "3 遥调遥控不使能"}
    Public Comm_FUN_TW() As String = {"0 遙調遙控使能", "1 遙控不使能", "2 遙調不使能", "3 遙調遙控不使能"}
    Public Comm_FUN_E() As String = {"0 Enable COM Adj/Ctrl", "1 Disable COM Control", "2 Disable COM Adjust", "3 Disable COMAdj/Ctrl"}
    ''' <summary>
    ''' Wiring systems indexed 0 to 3: three-phase four-wire, three-phase three-wire, two-phase
    ''' three-wire and single-phase two-wire. All three languages keep the same 3P4W-style tags, so
    ''' a stored index names one system in every language.
    ''' </summary>
    Public ACSystem_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    Public ACSystem_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    Public ACSystem_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Which source is the master: index 0 is S1 and 1 is S2. The _C and _TW lists match entry for
    ''' entry but are separate arrays, so editing one leaves the other unchanged.
    ''' </summary>
    Public ACMainUse_C() As String = {"S1主用", "S2主用"}
    Public ACMainUse_TW() As String = {"S1主用", "S2主用"}
    Public ACMainUse_E() As String = {"S1 Master", "S2 Master"}
    ''' <summary>
    ''' Source-type pairs for the two supplies, indexed 0 to 3: S1 mains with S2 generator, S1
    ''' generator with S2 mains, both mains, and both generators.
    ''' </summary>
    Public ACSystemType_C() As String = {"S1市电S2发电", "S1发电S2市电", "S1市电S2市电", "S1发电S2发电"}
    Public ACSystemType_TW() As String = {"S1市電S2發電", "S1發電S2市電", "S1市電S2市電", "S1發電S2發電"}
    Public ACSystemType_E() As String = {"S1Mains S2Gen", "S1Gen S2Mains", "S1Mains S2Mains", "S1Gen S2Gen"}
    ''' <summary>
    ''' Transfer behaviour: index 0 transfers automatically without returning, and index 1 transfers
    ''' and restores. Note that "not restoring" comes first, at 0.
    ''' </summary>
    Public ATSZTZF_C() As String = {"自投不自复", "自投自复"}
    Public ATSZTZF_TW() As String = {"自投不自復", "自投自復"}
    Public ATSZTZF_E() As String = {"AutoTrans/Non-Res.", "AutoTrans./Restore"}
    ''' <summary>
    ''' Controller or switch supply type: index 0 is DC and 1 is AC.
    ''' </summary>
    Public ATSPowerType_C() As String = {"直流供电", "交流供电"}
    Public ATSPowerType_TW() As String = {"直流供電", "交流供電"}
    Public ATSPowerType_E() As String = {"DC Power Supply", "AC Power Supply"}
    ''' <summary>
    ''' Switch construction: index 0 has two breaking positions and index 1 has one.
    ''' </summary>
    Public ATSType_C() As String = {"两个分断位", "一个分断位"}
    Public ATSType_TW() As String = {"兩個分斷位", "壹個分斷位"}
    Public ATSType_E() As String = {"Two Breaking", "One Breaking"}
    ''' <summary>
    ''' Bypass function: index 0 is the double-bypass form and 1 the single-bypass form. The English
    ''' list keeps only the DBTSE and SBTSE tags that the Chinese labels end with.
    ''' </summary>
    Public BypassFunction_Type_C() As String = {"双旁路DBTSE", "单旁路SBTSE"}
    Public BypassFunction_Type_TW() As String = {"雙旁路DBTSE", "單旁路SBTSE"}
    Public BypassFunction_Type_E() As String = {"DBTSE", "SBTSE"}
    ''' <summary>
    ''' Bypass switch kinds indexed 0 to 2: manual, remote, and mutual-backup remote. These lists
    ''' have three entries, unlike the two-entry option lists around them.
    ''' </summary>
    Public BypassSwitch_Type_C() As String = {"手动旁路开关MTSE", "远程旁路开关RTSE", "互为备用类型RTSE"}
    Public BypassSwitch_Type_TW() As String = {"手動旁路開關MTSE", "遠程旁路開關RTSE", "互為備用類型RTSE"}
    Public BypassSwitch_Type_E() As String = {"MTSE", "RTSE", "Mutual Backup RTSE"}
    ''' <summary>
    ''' Action taken for this condition: index 0 raises a warning alarm and 1 a fault alarm.
    ''' </summary>
    Public BreakAction_C() As String = {"警告报警", "故障报警"}
    Public BreakAction_TW() As String = {"警告報警", "故障報警"}
    Public BreakAction_E() As String = {"Warn Alarm", "Fault Alarm"}
    ''' <summary>
    ''' Input polarity: index 0 makes the input active when the contact closes, and 1 makes it
    ''' active when it opens.
    ''' </summary>
    Public Input_Type_C() As String = {"闭合有效", "断开有效"}
    Public Input_Type_TW() As String = {"閉合有效", "斷開有效"}
    Public Input_Type_E() As String = {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' These three arrays have no initializer, so each stays Nothing until some code assigns an
    ''' array to it. Indexing them before that raises NullReferenceException. Nothing in this module
    ''' ties their contents to the Input_Sync or Input_NoSync lists.
    ''' </summary>
    Public Input_C() As String
    Public Input_TW() As String
    Public Input_E() As String
    ''' <summary>
    ''' Programmable input functions, 51 entries for codes 00 to 50. Each label starts with its own
    ''' index, so position 17 reads "17 ...". Reserved codes keep their slots so later codes keep
    ''' their numbers. Index 24, the synchronous-transfer inhibit, is the entry that sets this list
    ''' apart from Input_NoSync_C. Codes 00 to 09 here have two spaces after the number, but later
    ''' codes have one.
    ''' </summary>
    Public Input_Sync_C() As String = {"00  未使用", "01  强制分断", "02  远端开机带载", "03  远端开机不带载", "04  试灯输入", "05  S1 机组故障输入", "06  S2 机组故障输入", "07  开机禁止输入", "08  开关脱扣输入", "09  S1合闸禁止", "10 S2合闸禁止", _
                          "11 S1准备就绪PF输入", "12 S2准备就绪PF输入", "13 保留", "14 保留", "15 报警复位", "16 报警静音", "17 手动NEL跳闸输入", "18 手动NEL重连输入", "19 S1主用输入", "20 S2主用输入", "21 强制手动模式", "22 强制自动模式", "23 面板锁定", "24 同步转换禁止", "25 禁止定时开停机", "26 模拟S1电源正常", "27 模拟S2电源正常", _
                          "28 保留", "29 保留", "30 BTS解锁状态", "31 ATS在工作位置", "32 ATS在试验位置", "33 保留", "34 保留", "35 ATS解锁状态", "36 BTS在工作位置", "37 BTS在试验位置", "38 检修解锁输入", "39 自投自复输入", "40 保留", "41 模拟MS1合闸键", "42 模拟主开关分闸键", _
                          "43 模拟MS2合闸键", "44 模拟BPS1合闸键", "45 模拟旁路分闸键", "46 模拟BPS2合闸键", "47 模拟主/旁路解锁键", "48 模拟手动/自动键", "49 遥控禁止输入", "50 保留"}
    ''' <summary>
    ''' Traditional-character list with the same 51 codes, one space after every number. Index 24 is
    ''' the synchronous-transfer inhibit here as well.
    ''' </summary>
    Public Input_Sync_TW() As String = {"00 未使用", "01 強制分斷", "02 遠端開機帶載", "03 遠端開機不帶載", "04 試燈輸入", "05 S1機組故障輸入", "06 S2機組故障輸入", "07 開機禁止輸入", "08 開關脫扣輸入", "09 S1禁止帶載", "10 S2禁止帶載", _
                                        "11 S1準備就緒PF輸入", "12 S2準備就緒PF輸入", "13 S1合分閘按鍵輸入", "14 S2合分閘按鍵輸入", "15 報警復位", "16 報警靜音", "17 手動NEL跳閘輸入", "18 手動NEL重連輸入", "19 S1主用輸入", "20 S2主用輸入", "21 強制手動模式", "22 強制自動模式", "23 面板鎖定", "24 同步轉換禁止", "25 禁止定時開停機", "26 模擬S1電源正常", "27 模擬S2電源正常", _
                                        "28 強制手動S1合閘禁止", "29 強制手動S2合閘禁止", "30 BTS解鎖狀態", "31 ATS在工作位置", "32 ATS在試驗位置", "33 S1旁路合分閘按鍵", "34 S2旁路合分閘按鍵", "35 ATS解鎖狀態", "36 BTS在工作位置", "37 BTS在試驗位置", "38 檢修解鎖", "39 自投自復輸入", "40 保留", "41 模擬MS1合閘鍵", "42 模擬MS分閘鍵", "43 模擬MS2合閘鍵", "44 模擬BPS1合閘鍵", "45 模擬BPS分閘鍵", _
                                        "46 模擬BPS2合閘鍵", "47 模擬主/旁路解鎖鍵", "48 模擬手動/自動按鍵", "49 遙控禁止輸入", "50 保留"}
    ''' <summary>
    ''' English list of the same 51 codes, where index 24 is "24 Sync Inhibit". Code 42 "Main Open
    ''' Key" and code 45 "Bypass Open Key" keep the index order of the Chinese lists.
    ''' </summary>
    Public Input_Sync_E() As String = {"00 Not Used", "01 Forced Open", "02 Remote StartOnLoad", "03 RemoteStartOffLoad", "04 Lamp Test", "05 Gen1 Fault Input", "06 Gen2 Fault Input", "07 Start InhibitInput", "08 Breaker Trip Input", "09 S1 Close Inhibit", "10 S2 Close Inhibit", _
                                       "11 S1 BreakerPFInput", "12 S2 BreakerPFInput", "13 Reserved", "14 Reserved", "15 Alarm Reset", "16 Alarm Mute", "17 NEL Trip Key", "18 NEL Return Key", "19 S1 Master Input", "20 S2 Master Input", "21 Forced ManualMode", "22 Forced Auto Mode", "23 Panel Lock", "24 Sync Inhibit", "25 Scheduler Inhibit", "26 Simulate S1 OK", "27 Simulate S2 OK", _
                                       "28 Reserved", "29 Reserved", "30 BTS Unlocked", "31 ATS In Work", "32 ATS In Test", "33 Reserved", "34 Reserved", "35 ATS Unlocked", "36 BTS In Work", "37 BTS In Test", "38 Overhaul Unlock", "39 AutoTrans./Rec.", "40 Reserved", "41 MS1 Close Key", "42 Main Open Key", _
                                       "43 MS2 Close Key", "44 BPS1 Close Key", "45 Bypass Open Key", "46 BPS2 Close Key", "47 M/BP Key", "48 MAN/AUTO Key", "49 RemoteCtrlInhibit", "50 Reserved"}
    ''' <summary>
    ''' Same 51 codes and positions as Input_Sync_C, except that index 24 is 保留 (reserved) here. The
    ''' synchronous-transfer inhibit therefore has no label in this list, while every other code
    ''' keeps its number.
    ''' </summary>
    Public Input_NoSync_C() As String = {"00  未使用", "01  强制分断", "02  远端开机带载", "03  远端开机不带载", "04  试灯输入", "05  S1 机组故障输入", "06  S2 机组故障输入", "07  开机禁止输入", "08  开关脱扣输入", "09  S1合闸禁止", "10 S2合闸禁止", _
                                         "11 S1准备就绪PF输入", "12 S2准备就绪PF输入", "13 保留", "14 保留", "15 报警复位", "16 报警静音", "17 手动NEL跳闸输入", "18 手动NEL重连输入", "19 S1主用输入", "20 S2主用输入", "21 强制手动模式", "22 强制自动模式", "23 面板锁定", "24 保留", "25 禁止定时开停机", "26 模拟S1电源正常", "27 模拟S2电源正常", _
                                         "28 保留", "29 保留", "30 BTS解锁状态", "31 ATS在工作位置", "32 ATS在试验位置", "33 保留", "34 保留", "35 ATS解锁状态", "36 BTS在工作位置", "37 BTS在试验位置", "38 检修解锁输入", "39 自投自复输入", "40 保留", "41 模拟MS1合闸键", "42 模拟主开关分闸键", _
                                         "43 模拟MS2合闸键", "44 模拟BPS1合闸键", "45 模拟旁路分闸键", "46 模拟BPS2合闸键", "47 模拟主/旁路解锁键", "48 模拟手动/自动键", "49 遥控禁止输入", "50 保留"}
    ''' <summary>
    ''' Traditional-character no-sync list; index 24 is 保留, and the other positions match
    ''' Input_Sync_TW.
    ''' </summary>
    Public Input_NoSync_TW() As String = {"00 未使用", "01 強制分斷", "02 遠端開機帶載", "03 遠端開機不帶載", "04 試燈輸入", "05 S1機組故障輸入", "06 S2機組故障輸入", "07 開機禁止輸入", "08 開關脫扣輸入", "09 S1禁止帶載", "10 S2禁止帶載", _
                                          "11 S1準備就緒PF輸入", "12 S2準備就緒PF輸入", "13 S1合分閘按鍵輸入", "14 S2合分閘按鍵輸入", "15 報警復位", "16 報警靜音", "17 手動NEL跳閘輸入", "18 手動NEL重連輸入", "19 S1主用輸入", "20 S2主用輸入", "21 強制手動模式", "22 強制自動模式", "23 面板鎖定", "24 保留", "25 禁止定時開停機", "26 模擬S1電源正常", "27 模擬S2電源正常", _
                                          "28 強制手動S1合閘禁止", "29 強制手動S2合閘禁止", "30 BTS解鎖狀態", "31 ATS在工作位置", "32 ATS在試驗位置", "33 S1旁路合分閘按鍵", "34 S2旁路合分閘按鍵", "35 ATS解鎖狀態", "36 BTS在工作位置", "37 BTS在試驗位置", "38 檢修解鎖", "39 自投自復輸入", "40 保留", "41 模擬MS1合閘鍵", "42 模擬MS分閘鍵", "43 模擬MS2合閘鍵", "44 模擬BPS1合閘鍵", "45 模擬BPS分閘鍵", _
                                          "46 模擬BPS2合閘鍵", "47 模擬主/旁路解鎖鍵", "48 模擬手動/自動按鍵", "49 遙控禁止輸入", "50 保留"}
    ''' <summary>
    ''' English no-sync list; index 24 reads "24 Reserved", and the other positions match
    ''' Input_Sync_E.
    ''' </summary>
    Public Input_NoSync_E() As String = {"00 Not Used", "01 Forced Open", "02 Remote StartOnLoad", "03 RemoteStartOffLoad", "04 Lamp Test", "05 Gen1 Fault Input", "06 Gen2 Fault Input", "07 Start InhibitInput", "08 Breaker Trip Input", "09 S1 Close Inhibit", "10 S2 Close Inhibit", _
                                       "11 S1 BreakerPFInput", "12 S2 BreakerPFInput", "13 Reserved", "14 Reserved", "15 Alarm Reset", "16 Alarm Mute", "17 NEL Trip Key", "18 NEL Return Key", "19 S1 Master Input", "20 S2 Master Input", "21 Forced ManualMode", "22 Forced Auto Mode", "23 Panel Lock", "24 Reserved", "25 Scheduler Inhibit", "26 Simulate S1 OK", "27 Simulate S2 OK", _
                                       "28 Reserved", "29 Reserved", "30 BTS Unlocked", "31 ATS In Work", "32 ATS In Test", "33 Reserved", "34 Reserved", "35 ATS Unlocked", "36 BTS In Work", "37 BTS In Test", "38 Overhaul Unlock", "39 AutoTrans./Rec.", "40 Reserved", "41 MS1 Close Key", "42 Main Open Key", _
                                       "43 MS2 Close Key", "44 BPS1 Close Key", "45 Bypass Open Key", "46 BPS2 Close Key", "47 M/BP Key", "48 MAN/AUTO Key", "49 RemoteCtrlInhibit", "50 Reserved"}

    ''' <summary>
    ''' Output contact form: index 0 is normally open and 1 is normally closed.
    ''' </summary>
    Public OutputAv_C() As String = {"常开输出", "常闭输出"}
    Public OutputAv_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputAv_E() As String = {"Output(NO)", "Output(NC)"}

    ''' <summary>
    ''' When the output contact closes: index 0 closes while the function is inactive, and 1 closes
    ''' while it is active. The English list shortens these to "Deactivated" and "Active".
    ''' </summary>
    Public OutputAndAV_C() As String = {"无效时闭合", "有效时闭合"}
    Public OutputAndAV_TW() As String = {"無效時閉合", "有效時閉合"}
    Public OutputAndAV_E() As String = {"Deactivated", "Active"}

    ''' <summary>
    ''' Like the Input arrays above, these start as Nothing and get contents only through an
    ''' assignment made outside this module.
    ''' </summary>
    Public Output_C() As String
    Public Output_TW() As String
    Public Output_E() As String

    ''' <summary>
    ''' Programmable output functions, 106 entries for codes 00 to 105, each prefixed with its code.
    ''' For example, index 40 is "40 NEL1 跳闸控制", and index 100 carries a three-digit prefix. Codes
    ''' 54 to 61 report the state of programmable inputs 1 to 8 in order, so input n is code 53 + n.
    ''' Indices 82 and 83, synchronization failure and waiting for synchronization, set this list
    ''' apart from Output_NoSync_C.
    ''' </summary>
    Public Output_Sync_C() As String = {"00 未使用", "01 自定义组合1输出", "02 自定义组合2输出", "03 自定义组合3输出", "04 自定义组合4输出", "05 自定义组合5输出", "06 自定义组合6输出", "07 保留", "08 保留", "09 保留", "10 保留", _
                                        "11 公共报警输出", "12 公共故障报警", "13 公共警告报警", "14 转换失败", "15 音响报警", "16 保留", "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", "20 检修解锁输出", "21 保留", "22 保留", _
                                        "23 S1电压正常", "24 S1电压异常", "25 S2电压正常", "26 S2电压异常", "27 S1过流输出", "28 S2过流输出", "29 保留", "30 自动状态", "31 手动状态", "32 发电机组开机", "33 保留", _
                                        "34 MS1开关合闸控制", "35 MS1开关分闸控制", "36 MS2开关合闸控制", "37 MS2开关分闸控制", "38 保留", "39 保留", "40 NEL1 跳闸控制", "41 NEL2 跳闸控制", "42 NEL3 跳闸控制", "43 保留", "44 保留", _
                                        "45 MS1合闸状态", "46 MS2合闸状态", "47 S1发电机组开机", "48 S2发电机组开机", "49 保留", "50 保留", "51 保留", "52 保留", "53 远端控制", _
                                        "54 可编程输入口1状态", "55 可编程输入口2状态", "56 可编程输入口3状态", "57 可编程输入口4状态", "58 可编程输入口5状态", "59 可编程输入口6状态", "60 可编程输入口7状态", "61 可编程输入口8状态", "62 保留", "63 保留", _
                                        "64 S1电压无", "65 S1电压过高", "66 S1电压过低", "67 S1频率过高", "68 S1频率过低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", _
                                        "73 S2电压无", "74 S2电压过高", "75 S2电压过低", "76 S2频率过高", "77 S2频率过低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 同步失败", "83 等待同步", "84 开关正在转换", "85 电池欠压", "86 电池过压", "87 定时不开机输出", "88 定时开机输出", "89 同侧电源并联警告", _
                                        "90 BPS1开关合闸控制", "91 BPS1开关分闸控制", "92 BPS2开关合闸控制", "93 BPS2开关分闸控制", "94 BPS1开关合闸状态", "95 BPS2开关合闸状态", "96 BTS解锁状态", "97 ATS在工作位置", "98 ATS在试验位置", "99 ATS在隔离位置", "100 ATS开关解锁状态", "101 BTS在工作位置", "102 BTS在试验位置", "103 BTS在隔离位置", "104 保留", "105 保留"}
    ''' <summary>
    ''' Traditional-character version with the same 106 codes. Indices 82 and 83 are the
    ''' synchronization entries, as in Output_Sync_C.
    ''' </summary>
    Public Output_Sync_TW() As String = {"00 未使用", "01 自定義組合1輸出", "02 自定義組合2輸出", "03 自定義組合3輸出", "04 自定義組合4輸出", "05 自定義組合5輸出", "06 自定義組合6輸出", "07 保留", "08 保留", "09 保留", "10 保留", _
                                        "11 公共報警輸出", "12 公共故障報警", "13 公共警告報警", "14 轉換失敗", "15 音響報警", "16 保留", "17 發電機組開機延時", "18 發電機組停機延時", "19 電梯控制輸出", "20 檢修解鎖輸出", "21 保留", "22 保留", _
                                        "23 S1電壓正常", "24 S1電壓異常", "25 S2電壓正常", "26 S2電壓異常", "27 S1過流輸出", "28 S2過流輸出", "29 保留", "30 自動狀態", "31 手動狀態", "32 發電機組開機", "33 保留", _
                                        "34 MS1開關合閘控制", "35 MS1開關分閘控制", "36 MS2開關合閘控制", "37 MS2開關分閘控制", "38 保留", "39 保留", "40 NEL1 跳閘控制", "41 NEL2 跳閘控制", "42 NEL3 跳閘控制", "43 保留", "44 保留", _
                                        "45 MS1合閘狀態", "46 MS2合閘狀態", "47 S1發電機組開機", "48 S2發電機組開機", "49 保留", "50 保留", "51 保留", "52 保留", "53 遠端控制", _
                                        "54 可編程輸入口1狀態", "55 可編程輸入口2狀態", "56 可編程輸入口3狀態", "57 可編程輸入口4狀態", "58 可編程輸入口5狀態", "59 可編程輸入口6狀態", "60 可編程輸入口7狀態", "61 可編程輸入口8狀態", "62 保留", "63 保留", _
                                        "64 S1電壓無", "65 S1電壓過高", "66 S1電壓過低", "67 S1頻率過高", "68 S1頻率過低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", _
                                        "73 S2電壓無", "74 S2電壓過高", "75 S2電壓過低", "76 S2頻率過高", "77 S2頻率過低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 同步失敗", "83 等待同步", "84 開關正在轉換", "85 電池欠壓", "86 電池過壓", "87 定時不開機輸出", "88 定時開機輸出", "89 同側電源並聯警告", _
                                        "90 BPS1開關合閘控制", "91 BPS1開關分閘控制", "92 BPS2開關合閘控制", "93 BPS2開關分閘控制", "94 BPS1開關合閘狀態", "95 BPS2開關合閘狀態", "96 BTS開關解鎖狀態", "97 ATS在工作位置", "98 ATS在試驗位置", "99 ATS在隔離位置", "100 ATS開關解鎖狀態", "101 BTS在工作位置", "102 BTS在試驗位置", "103 BTS在隔離位置", "104 保留", "105 保留"}
    ''' <summary>
    ''' English version with the same 106 codes; index 82 is "Sync Fail" and 83 is "Sync Waiting".
    ''' Some labels carry a trailing space, such as codes 67 and 76, and that space is part of the
    ''' string.
    ''' </summary>
    Public Output_Sync_E() As String = {"00 Not Used", "01 Custom Combined 1", "02 Custom Combined 2", "03 Custom Combined 3", "04 Custom Combined 4", "05 Custom Combined 5", "06 Custom Combined 6", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", _
                                        "11 Common Alarm", "12 Common FaultAlarm", "13 Common Warn Alarm", "14 Transition Fault", "15 Audible Alarm", "16 Reserved", "17 Genset StartDelay", "18 Genset Stop Delay", "19 Elevator Control", "20 OverhaulUnlockOut", "21 Reserved", "22 Reserved", _
                                        "23 S1 Available", "24 S1 unavailable", "25 S2 Available", "26 S2 Unavailable", "27 S1 Over Current", "28 S2 Over Current", "29 Reserved", "30 Auto Mode", "31 Manual Mode", "32 GensetStartOutput", "33 Reserved", _
                                        "34 MS1 Close Control", "35 MS1 Open Control", "36 MS2 Close Control", "37 MS2 Open Control", "38 Reserved", "39 Reserved", "40 NEL 1 Trip", "41 NEL 2 Trip", "42 NEL 3 Trip", "43 Reserved", "44 Reserved", _
                                        "45 MS1 On Feedback", "46 MS2 On Feedback", "47 S1 Genset Start", "48 S2 Genset Start", "49 Reserved", "50 Reserved", "51 Reserved", "52 Reserved", "53 Remote Control", _
                                        "54 Input 1 Status", "55 Input 2 Status", "56 Input 3 Status", "57 Input 4 Status", "58 Input 5 Status", "59 Input 6 Status", "60 Input 7 Status", "61 Input 8 Status", "62 Reserved", "63 Reserved", _
                                        "64 S1 Blackout", "65 S1 Over Volt", "66 S1 Under Volt", "67 S1 Over Freq ", "68 S1 Under Freq", "69 S1 Loss Of Phase", "70 S1 Phase SeqWrong", "71 Reserved", "72 Reserved", _
                                        "73 S2 Blackout", "74 S2 Over Volt", "75 S2 Under Volt", "76 S2 Over Freq ", "77 S2 Under Freq", "78 S2 Loss Of Phase", "79 S2 Phase SeqWrong", "80 Reserved", "81 Reserved", "82 Sync Fail", "83 Sync Waiting", "84 Switching", "85 Battery UnderVolt", "86 Battery Over Volt", "87 Gen Inhibit Work", "88 SchedulerGenStart", "89 Parallel Supply", _
                                        "90 BPS1 Close Out", "91 BPS1 Open Out", "92 BPS2 Close Out", "93 BPS2 Open Out", "94 BPS1 On Feedback", "95 BPS2 On Feedback", "96 BTS Unlocked Out", "97 ATS In Work", "98 ATS In Test", "99 ATS In Isolation", "100 ATS UnlockedOut", "101 BTS In Work", "102 BTS In Test", "103 BTS InIsolated", "104 Reserved", "105 Reserved"}

    ''' <summary>
    ''' Same 106 codes and positions as Output_Sync_C, except that indices 82 and 83 are 保留
    ''' (reserved). Neither synchronization output has a label in this list, while codes 84 and up
    ''' keep their numbers.
    ''' </summary>
    Public Output_NoSync_C() As String = {"00 未使用", "01 自定义组合1输出", "02 自定义组合2输出", "03 自定义组合3输出", "04 自定义组合4输出", "05 自定义组合5输出", "06 自定义组合6输出", "07 保留", "08 保留", "09 保留", "10 保留", _
                                          "11 公共报警输出", "12 公共故障报警", "13 公共警告报警", "14 转换失败", "15 音响报警", "16 保留", "17 发电机组开机延时", "18 发电机组停机延时", "19 电梯控制输出", "20 检修解锁输出", "21 保留", "22 保留", _
                                          "23 S1电压正常", "24 S1电压异常", "25 S2电压正常", "26 S2电压异常", "27 S1过流输出", "28 S2过流输出", "29 保留", "30 自动状态", "31 手动状态", "32 发电机组开机", "33 保留", _
                                          "34 MS1开关合闸控制", "35 MS1开关分闸控制", "36 MS2开关合闸控制", "37 MS2开关分闸控制", "38 保留", "39 保留", "40 NEL1 跳闸控制", "41 NEL2 跳闸控制", "42 NEL3 跳闸控制", "43 保留", "44 保留", _
                                          "45 MS1合闸状态", "46 MS2合闸状态", "47 S1发电机组开机", "48 S2发电机组开机", "49 保留", "50 保留", "51 保留", "52 保留", "53 远端控制", _
                                          "54 可编程输入口1状态", "55 可编程输入口2状态", "56 可编程输入口3状态", "57 可编程输入口4状态", "58 可编程输入口5状态", "59 可编程输入口6状态", "60 可编程输入口7状态", "61 可编程输入口8状态", "62 保留", "63 保留", _
                                          "64 S1电压无", "65 S1电压过高", "66 S1电压过低", "67 S1频率过高", "68 S1频率过低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", _
                                          "73 S2电压无", "74 S2电压过高", "75 S2电压过低", "76 S2频率过高", "77 S2频率过低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 保留", "83 保留", "84 开关正在转换", "85 电池欠压", "86 电池过压", "87 定时不开机输出", "88 定时开机输出", "89 同侧电源并联警告", _
                                          "90 BPS1开关合闸控制", "91 BPS1开关分闸控制", "92 BPS2开关合闸控制", "93 BPS2开关分闸控制", "94 BPS1开关合闸状态", "95 BPS2开关合闸状态", "96 BTS解锁状态", "97 ATS在工作位置", "98 ATS在试验位置", "99 ATS在隔离位置", "100 ATS开关解锁状态", "101 BTS在工作位置", "102 BTS在试验位置", "103 BTS在隔离位置", "104 保留", "105 保留"}
    ''' <summary>
    ''' Traditional-character no-sync output list; indices 82 and 83 are 保留, and the other positions
    ''' match Output_Sync_TW.
    ''' </summary>
    Public Output_NoSync_TW() As String = {"00 未使用", "01 自定義組合1輸出", "02 自定義組合2輸出", "03 自定義組合3輸出", "04 自定義組合4輸出", "05 自定義組合5輸出", "06 自定義組合6輸出", "07 保留", "08 保留", "09 保留", "10 保留", _
                                          "11 公共報警輸出", "12 公共故障報警", "13 公共警告報警", "14 轉換失敗", "15 音響報警", "16 保留", "17 發電機組開機延時", "18 發電機組停機延時", "19 電梯控制輸出", "20 檢修解鎖輸出", "21 保留", "22 保留", _
                                          "23 S1電壓正常", "24 S1電壓異常", "25 S2電壓正常", "26 S2電壓異常", "27 S1過流輸出", "28 S2過流輸出", "29 保留", "30 自動狀態", "31 手動狀態", "32 發電機組開機", "33 保留", _
                                          "34 MS1開關合閘控制", "35 MS1開關分閘控制", "36 MS2開關合閘控制", "37 MS2開關分閘控制", "38 保留", "39 保留", "40 NEL1 跳閘控制", "41 NEL2 跳閘控制", "42 NEL3 跳閘控制", "43 保留", "44 保留", _
                                          "45 MS1合閘狀態", "46 MS2合閘狀態", "47 S1發電機組開機", "48 S2發電機組開機", "49 保留", "50 保留", "51 保留", "52 保留", "53 遠端控制", _
                                          "54 可編程輸入口1狀態", "55 可編程輸入口2狀態", "56 可編程輸入口3狀態", "57 可編程輸入口4狀態", "58 可編程輸入口5狀態", "59 可編程輸入口6狀態", "60 可編程輸入口7狀態", "61 可編程輸入口8狀態", "62 保留", "63 保留", _
                                          "64 S1電壓無", "65 S1電壓過高", "66 S1電壓過低", "67 S1頻率過高", "68 S1頻率過低", "69 S1缺相", "70 S1逆相序", "71 保留", "72 保留", _
                                          "73 S2電壓無", "74 S2電壓過高", "75 S2電壓過低", "76 S2頻率過高", "77 S2頻率過低", "78 S2缺相", "79 S2逆相序", "80 保留", "81 保留", "82 保留", "83 保留", "84 開關正在轉換", "85 電池欠壓", "86 電池過壓", "87 定時不開機輸出", "88 定時開機輸出", "89 同側電源並聯警告", _
                                          "90 BPS1開關合閘控制", "91 BPS1開關分閘控制", "92 BPS2開關合閘控制", "93 BPS2開關分閘控制", "94 BPS1開關合閘狀態", "95 BPS2開關合閘狀態", "96 BTS開關解鎖狀態", "97 ATS在工作位置", "98 ATS在試驗位置", "99 ATS在隔離位置", "100 ATS開關解鎖狀態", "101 BTS在工作位置", "102 BTS在試驗位置", "103 BTS在隔離位置", "104 保留", "105 保留"}
    ''' <summary>
    ''' English no-sync output list; indices 82 and 83 read "Reserved", and the other positions
    ''' match Output_Sync_E.
    ''' </summary>
    Public Output_NoSync_E() As String = {"00 Not Used", "01 Custom Combined 1", "02 Custom Combined 2", "03 Custom Combined 3", "04 Custom Combined 4", "05 Custom Combined 5", "06 Custom Combined 6", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", _
                                          "11 Common Alarm", "12 Common FaultAlarm", "13 Common Warn Alarm", "14 Transition Fault", "15 Audible Alarm", "16 Reserved", "17 Genset StartDelay", "18 Genset Stop Delay", "19 Elevator Control", "20 OverhaulUnlockOut", "21 Reserved", "22 Reserved", _
                                          "23 S1 Available", "24 S1 unavailable", "25 S2 Available", "26 S2 Unavailable", "27 S1 Over Current", "28 S2 Over Current", "29 Reserved", "30 Auto Mode", "31 Manual Mode", "32 GensetStartOutput", "33 Reserved", _
                                          "34 MS1 Close Control", "35 MS1 Open Control", "36 MS2 Close Control", "37 MS2 Open Control", "38 Reserved", "39 Reserved", "40 NEL 1 Trip", "41 NEL 2 Trip", "42 NEL 3 Trip", "43 Reserved", "44 Reserved", _
                                          "45 MS1 On Feedback", "46 MS2 On Feedback", "47 S1 Genset Start", "48 S2 Genset Start", "49 Reserved", "50 Reserved", "51 Reserved", "52 Reserved", "53 Remote Control", _
                                          "54 Input 1 Status", "55 Input 2 Status", "56 Input 3 Status", "57 Input 4 Status", "58 Input 5 Status", "59 Input 6 Status", "60 Input 7 Status", "61 Input 8 Status", "62 Reserved", "63 Reserved", _
                                          "64 S1 Blackout", "65 S1 Over Volt", "66 S1 Under Volt", "67 S1 Over Freq ", "68 S1 Under Freq", "69 S1 Loss Of Phase", "70 S1 Phase SeqWrong", "71 Reserved", "72 Reserved", _
                                          "73 S2 Blackout", "74 S2 Over Volt", "75 S2 Under Volt", "76 S2 Over Freq ", "77 S2 Under Freq", "78 S2 Loss Of Phase", "79 S2 Phase SeqWrong", "80 Reserved", "81 Reserved", "82 Reserved", "83 Reserved", "84 Switching", "85 Battery UnderVolt", "86 Battery Over Volt", "87 Gen Inhibit Work", "88 SchedulerGenStart", "89 Parallel Supply", _
                                          "90 BPS1 Close Out", "91 BPS1 Open Out", "92 BPS2 Close Out", "93 BPS2 Open Out", "94 BPS1 On Feedback", "95 BPS2 On Feedback", "96 BTS Unlocked Out", "97 ATS In Work", "98 ATS In Test", "99 ATS In Isolation", "100 ATS UnlockedOut", "101 BTS In Work", "102 BTS In Test", "103 BTS InIsolated", "104 Reserved", "105 Reserved"}

    ''' <summary>
    ''' Generator start scheme: 0 is cycling, 1 is master-slave, 2 balances running hours, and 3
    ''' means none. The "none" choice is the last entry, not index 0.
    ''' </summary>
    Public StartType_C() As String = {"循环开机", "主备开机", "均衡运行时间开机", "无"}
    Public StartType_TW() As String = {"循環開機", "主備開機", "均衡運行時間開機", "無"}
    Public StartType_E() As String = {"Cycle Gens", "Master-Slave Gens", "Balance GensHours", "Not Used"}
    ''' <summary>
    ''' Load choice for a start: index 0 runs without load and 1 with load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Schedule repeat period: index 0 is monthly, 1 weekly and 2 daily.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Weekday names with Sunday at index 0 through Saturday at 6. This is the same order as
    ''' System.DayOfWeek, so CInt(DayOfWeek.Monday) = 1 selects "星期一" or "Monday".
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' Day-of-month labels, 31 entries with day n at index n - 1. For example, the 15th is at index
    ''' 14. A day value of 0 or above 31 has no entry.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinals are written out for each day, including 21st, 22nd, 23rd and 31st, so no
    ''' suffix rule is needed when a day is shown.
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>
    ''' Delay curve type: index 0 is a fixed (definite-time) delay and 1 an inverse-time delay.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "InverseDefinite"}
    ''' <summary>
    ''' Over-current response: index 0 only warns and 1 trips.
    ''' </summary>
    Public Action_OverCurrent_C() As String = {"警告", "跳闸"}
    Public Action_OverCurrent_TW() As String = {"警告", "跳閘"}
    Public Action_OverCurrent_E() As String = {"Warn", "Trip"}

    ''' <summary>
    ''' Baud rates with no _TW or _E counterpart, since the text is the same in every language. Each
    ''' step doubles the rate, so index i is 2400 × 2^i; for example, index 2 gives 9600 bps.
    ''' </summary>
    Public Bit_C() As String = {"2400bps", "4800bps", "9600bps", "19200bps"}
#End Region

#Region "状态显示"
    ''' <summary>
    ''' S1 source status texts, 10 entries. Indices 0 and 1 are the normal and abnormal judgements,
    ''' 2 and 3 are voltage present and absent, and 4 to 9 are the individual faults from
    ''' over-voltage to reversed phase sequence.
    ''' </summary>
    Public Status_S1_C() As String = {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", "S1过压", "S1欠压", "S1过频", "S1欠频", "S1缺相", "S1逆相序"}
    Public Status_S1_TW() As String = {"S1正常鑒別", "S1異常鑒別", "S1電壓正常", "S1電壓無", "S1過壓", "S1欠壓", "S1過頻", "S1欠頻", "S1缺相", "S1逆相序"}
    ''' <summary>
    ''' English S1 status. Indices 0 and 2 are both "S1 Available" and index 6 has a trailing space,
    ''' so the index cannot be recovered from the English text by a string search.
    ''' </summary>
    Public Status_S1_E() As String = {"S1 Available", "S1 Unavailable", "S1 Available", "S1 Blackout", "S1 Over Volt", "S1 Under Volt", "S1 Over Freq ", "S1 Under Freq", "S1 Phase Loss", "S1Inv.PhaseSeq"}
    ''' <summary>
    ''' S2 status texts in the same 10 positions as the S1 lists, with S1 replaced by S2. The same
    ''' index gives the matching condition for either source.
    ''' </summary>
    Public Status_S2_C() As String = {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", "S2过压", "S2欠压", "S2过频", "S2欠频", "S2缺相", "S2逆相序"}
    Public Status_S2_TW() As String = {"S2正常鑒別", "S2異常鑒別", "S2電壓正常", "S2電壓無", "S2過壓", "S2欠壓", "S2過頻", "S2欠頻", "S2缺相", "S2逆相序"}
    Public Status_S2_E() As String = {"S2 Available", "S2 Unavailable", "S2 Available", "S2 Blackout", "S2 Over Volt", "S2 Under Volt", "S2 Over Freq ", "S2 Under Freq", "S2 Phase Loss", "S2Inv.PhaseSeq"}
    ''' <summary>
    ''' Generator status texts, 10 entries from start delay (0) to standby (9). Entries 2, 4 and 5
    ''' end with a space, so comparing or measuring these strings has to allow for it.
    ''' </summary>
    Public Status_Gen_C() As String = {"开机延时", "停机延时", _
                                        "定时不开机 ", "定时开机", "S1循环开机 ", "S2循环开机 ", "S1发电机组开机", "S2发电机组开机", "发电机组开机", "发电机组待机"}
    Public Status_Gen_TW() As String = {"開機延時", "停機延時", _
                                        "定時不開機 ", "定時開機", "S1循環開機 ", "S2循環開機 ", "S1發電機組開機", "S2發電機組開機", "發電機組開機", "發電機組待機"}
    ''' <summary>
    ''' English generator status in the same 10 positions. Index 1 is worded as a return delay, and
    ''' it ends with a space, as do entries 2, 4 and 5.
    ''' </summary>
    Public Status_Gen_E() As String = {"Genset Start Delay", "Genset Return Delay ", _
                                        "Scheduled Not Work ", "Scheduled Work", "Gen1 Cycle Run ", "Gen2 Cycle Run ", "S1 Genset Working", "S2 Genset Working", "Genset Working", "Genset Standby"}
    ''' <summary>
    ''' Transfer-sequence status for the main switches, 30 entries. Positions 1 to 17 cover closing,
    ''' opening, re-trying, synchronizing, PF waits and on-load states for MS1 and MS2. Positions 19
    ''' to 26 cover the bypass switches and parallel supply, and 27 to 29 are reserved.
    ''' </summary>
    Public Status_ATSM_C() As String = {"准备转换", "MS1正在合闸", "MS1正在分闸", "MS2正在合闸", "MS2正在分闸", "转换间隔", "MS1再扣合闸", "MS1再扣分闸", "MS2再扣合闸", "MS2再扣分闸", "等待同步", "MS1同步合闸", "MS2同步合闸", "等待MS1 PF输入", "等待MS2 PF输入", "电梯控制延时", "MS1带载供电", "MS2带载供电", "负载断开", "BPS1正在合闸", "BPS1正在分闸", "BPS2正在合闸", "BPS2正在分闸", "BPS1带载供电", "BPS2带载供电", "S1并联带载供电", "S2并联带载供电", "保留", "保留", "保留"}
    Public Status_ATSM_TW() As String = {"準備轉換", "MS1正在合閘", "MS1正在分閘", "MS2正在合閘", "MS2正在分閘", "轉換間隔", "MS1再扣合閘", "MS1再扣分閘", "MS2再扣合閘", "MS2再扣分閘", "等待同步", "MS1同步合閘", "MS2同步合閘", "等待MS1 PF輸入", "等待MS2 PF輸入", "電梯控制延時", "MS1帶載供電", "MS2帶載供電", "負載斷開", "BPS1正在合閘", "BPS1正在分閘", "BPS2正在合閘", "BPS2正在分閘", "BPS1帶載供電", "BPS2帶載供電", "S1並聯帶載供電", "S2並聯帶載供電", "保留", "保留", "保留"}
    Public Status_ATSM_E() As String = {"Ready to Transfer", "Closing MS1", "Opening MS1", "Closing MS2", "Opening MS2", "Transfer Rest", "Closing MS1 Again", "Opening MS1 Again", "Closing MS2 Again", "Opening MS2 Again", "Waiting For Sync", "Sync Closing MS1", "Sync Closing MS2", "Waiting MS1 PF", "Waiting MS2 PF", "Elevator Delay", "MS1 On Load", "MS2 On Load", "Offload", "Closing BPS1", "Opening BPS1", "Closing BPS2", "Opening BPS2", "BPS1 On Load", "BPS2 On Load", "Parallel S1 On Load", "Parallel S2 On Load", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' Bypass-side sequence status, using the same 30 positions as Status_ATSM_C. Here positions 1
    ''' to 17 name BPS1 and BPS2 instead of MS1 and MS2, and positions 19 to 26 have the same
    ''' meanings as in that list. Many entries are padded with trailing spaces, so they are not
    ''' string-equal to their Status_ATSM counterparts.
    ''' </summary>
    Public Status_ATSB_C() As String = {"准备转换", "BPS1正在合闸     ", "BPS1正在分闸     ", "BPS2正在合闸     ", "BPS2正在分闸     ", "转换间隔      ", "BPS1再扣合闸 ", "BPS1再扣分闸 ", "BPS2再扣合闸", "BPS2再扣分闸", "等待同步 ", "BPS1同步合闸", "BPS2同步合闸 ", "等待BPS1 PF输入     ", "等待BPS2 PF输入    ", "电梯控制延时   ", "BPS1带载供电", "BPS2带载供电", "负载断开", "BPS1正在合闸     ", "BPS1正在分闸     ", "BPS2正在合闸     ", "BPS2正在分闸     ", "BPS1带载供电", "BPS2带载供电", "S1并联带载供电", "S2并联带载供电", "保留", "保留", "保留"}
    Public Status_ATSB_TW() As String = {"準備轉換", "BPS1正在合閘     ", "BPS1正在分閘     ", "BPS2正在合閘     ", "BPS2正在分閘     ", "轉換間隔      ", "BPS1再扣合閘 ", "BPS1再扣分閘 ", "BPS2再扣合閘", "BPS2再扣分閘", "等待同步 ", "BPS1同步合閘", "BPS2同步合閘 ", "等待BPS1 PF輸入     ", "等待BPS2 PF輸入    ", "電梯控制延時   ", "BPS1帶載供電", "BPS2帶載供電", "負載斷開", "BPS1正在合閘     ", "BPS1正在分閘     ", "BPS2正在合閘     ", "BPS2正在分閘     ", "BPS1帶載供電", "BPS2帶載供電", "S1幷聯帶載供電", "S2幷聯帶載供電", "保留", "保留", "保留"}
    Public Status_ATSB_E() As String = {"Ready to Transfer", "Closing BPS1", "Opening BPS1", "Closing BPS2", "Opening BPS2", "Transfer Rest", "ClosingBPS1 Again", "OpeningBPS1 Again", "ClosingBPS2 Again", "OpeningBPS2 Again", "Waiting For Sync", "Sync Closing BPS1", "Sync Closing BPS2", "Waiting BPS1 PF", "Waiting BPS2 PF", "Elevator Delay", "BPS1 On Load", "BPS2 On Load", "Offload", "Closing BPS1", "Opening BPS1", "Closing BPS2", "Opening BPS2", "BPS1 On Load", "BPS2 On Load", "Parallel S1 On Load", "Parallel S2 On Load", "Reserved", "Reserved", "Reserved"}

#End Region

#Region "系统设置"

    ''' <summary>
    ''' Mode on power-up: index 0 keeps the last mode, 1 is manual and 2 is auto.
    ''' </summary>
    Public SDModule_C() As String = {"保持", "手动", "自动"}
    Public SDModule_TW() As String = {"保持", "手動", "自動"}
    Public SDModule_E() As String = {"Last Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Language choices, with index 0 Chinese, 1 English and 2 other. The _C and _TW lists use the
    ''' same characters here.
    ''' </summary>
    Public Language_C() As String = {"中文", "英文", "其它"}
    Public Language_TW() As String = {"中文", "英文", "其它"}
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Month names with month m at index m - 1, so March is index 2. In this group the arrays are
    ''' declared in C, E, TW order, unlike the C, TW, E order used elsewhere.
    ''' </summary>
    Public Str_Month_C() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    Public Str_Month_E() As String = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    Public Str_Month_TW() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    ''' <summary>
    ''' Basis for a maintenance or timing setting: index 0 is running time and 1 is calendar date.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}
#End Region

    ''' <summary>
    ''' Action when maintenance falls due: index 0 does nothing, 1 warns and 2 shuts down.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"无效", "警告", "停机"}
    Public Maintenance_Action_TW() As String = {"無效", "警告", "停機"}
    Public Maintenance_Action_E() As String = {"Not used", "Warn", "Shutdown"}

    ''' <summary>
    ''' How a transfer is started: index 0 by key press and 1 automatically.
    ''' </summary>
    Public ATS_Action_C() As String = {"按键转换", "自动转换"}
    Public ATS_Action_TW() As String = {"按鍵轉換", "自動轉換"}
    Public ATS_Action_E() As String = {"Key Switch", "Auto Switch"}

End Module
