Module Initvalue_HBCU200

    ''' <summary>
    ''' VB array bounds are inclusive, so each block holds one more word than the number in
    ''' parentheses. Config_2000 has 53 words and Config_2500 has 472. The counts passed to
    ''' BigConfig at the end of SetInitvalue must match these sizes.
    ''' </summary>
    Public InitValue_Config_2000(52) As UShort
    Public InitValue_Config_2100(4) As UShort
    Public InitValue_Config_2200(7) As UShort
    Public InitValue_Config_2300(15) As UShort
    Public InitValue_Config_2400(11) As UShort


    ''' <summary>
    ''' This block has 472 words, indexes 0–471. The group layout is spelled out where
    ''' BigConfig_2500 is built.
    ''' </summary>
    Public InitValue_Config_2500(471) As UShort 'BO BAO VE 7SA52  
    ''' <summary>
    ''' This block has 242 words, indexes 0–241, each assigned on its own line in SetInitvalue.
    ''' </summary>
    Public InitValue_Config_3500(241) As UShort 'cau hinh bao ve
    ''' <summary>
    ''' This block has 100 words. Index 0 is set on its own, and indexes 1–99 are filled by a loop
    ''' before five of them are overwritten.
    ''' </summary>
    Public InitValue_Config_4500(99) As UShort 'config vo hieu hoa bv,/

    ''' <summary>
    ''' Every word of every block is written here, including explicit zeros and the loop-filled
    ''' Config_4500. So a repeat call returns all eight blocks to factory defaults instead of
    ''' leaving edited values behind. It then replaces all eight BigConfig objects with new ones
    ''' built from the same arrays.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_2000(0) = 1                                    '0   XN Dong MBA ko tai	n/lem [default = 1]
        InitValue_Config_2000(1) = 1234                                 '1	PassWord
        ' tempPassword gets the same 1234 as word 1 on the line above. Changing the default
        ' password means changing both lines, or the two start out different.
        tempPassword = 1234
        InitValue_Config_2000(2) = 30                                     '2	Kiem tra bien keo tai	A [default = 30A]
        InitValue_Config_2000(3) = 13                                         '3	Kiem tra dong dien mach voi	[default = 13]
        InitValue_Config_2000(4) = 16                                         '4	Kiểm tra rò điện chạm vỏ	[default = 16]
        InitValue_Config_2000(5) = 8                                          '5	Kiểm tra ngược dòng	[default = 8]
        InitValue_Config_2000(6) = 100                                      '6	Kiểm tra sự cố từ trường quay	[default = 100]
        InitValue_Config_2000(7) = 2                                        '7 thay đổi chức năng bảo vệ
        InitValue_Config_2000(8) = 0                                        '8 lưu thông số cài đặt
        InitValue_Config_2000(9) = 0                                        '9 lưu thông số cài đặt trên máy tính
        InitValue_Config_2000(10) = 0                                       '10  tải cấu hình lâpj trình
        InitValue_Config_2000(11) = 0                                      '11 save mang lap trinh
        InitValue_Config_2000(12) = 0                                      '12 reset thong so o che do van hanh
        InitValue_Config_2000(13) = 0                                      '13 tải mảng lập trình Pram
        InitValue_Config_2000(14) = 0                                      '14 luu mang lap trinh pram
        InitValue_Config_2000(15) = 0                                     '15 Bo tai len mang lap trinh
        InitValue_Config_2000(16) = 1                                       '16 o nho da luu cau hinh
        InitValue_Config_2000(17) = 1                                       '17 o nho da luu mang  lap trinh cho PC
        InitValue_Config_2000(18) = 1                                       '18 o nho da luu Templelap trinh
        InitValue_Config_2000(19) = 1                                       '19 o nho da luu mang thoi gian cho van hanh
        ' cai dat dia chi va che do giao tiep

        InitValue_Config_2000(20) = 2                                   'dia chi
        InitValue_Config_2000(21) = 3
        InitValue_Config_2000(22) = 4
        InitValue_Config_2000(23) = 5
        InitValue_Config_2000(24) = 6

        'cai dat dia chi ip
        InitValue_Config_2000(25) = 192
        InitValue_Config_2000(26) = 168
        InitValue_Config_2000(27) = 0
        InitValue_Config_2000(28) = 2

        InitValue_Config_2000(29) = 255
        InitValue_Config_2000(30) = 255
        InitValue_Config_2000(31) = 255
        InitValue_Config_2000(32) = 0

        'cai dat dia chi gw
        InitValue_Config_2000(33) = 192
        InitValue_Config_2000(34) = 168
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 1


        ' Words 37–40 hold one byte each, written in hex. Each value must fit within &H00–&HFF.
        ' The port settings that follow start at word 41.
        InitValue_Config_2000(37) = &HD3                      'cai dat dia chi mac
        InitValue_Config_2000(38) = &H8A
        InitValue_Config_2000(39) = &H18
        InitValue_Config_2000(40) = &H42

        InitValue_Config_2000(41) = 0                             'cai dat cong giao tiep 
        InitValue_Config_2000(42) = 0
        InitValue_Config_2000(43) = 100
        InitValue_Config_2000(44) = 0
        InitValue_Config_2000(45) = 0
        InitValue_Config_2000(46) = 1
        InitValue_Config_2000(47) = 0
        InitValue_Config_2000(48) = 5
        InitValue_Config_2000(49) = 0

        InitValue_Config_2000(50) = 35
        InitValue_Config_2000(51) = 25
        InitValue_Config_2000(52) = 5    ' chu ky thoi gian

        '3.Giap tiep tin
        InitValue_Config_2100(0) = &H1A00      '0 -1 nhom bang 0x1f00
        InitValue_Config_2100(1) = 95          ' 1-2   thoi gian giao tiep
        InitValue_Config_2100(2) = 500         '2 - 3   . Chuc nang dieu khien ngay & gio.
        InitValue_Config_2100(3) = 500         '  3- 4   cai dat thoi gian 
        InitValue_Config_2100(4) = 1           ' cau hinh port kieu 1 


        ' The indexes here are written out of order. Each of 0–7 is still assigned exactly once,
        ' so the order has no effect and all eight words that BigConfig_2200 counts are covered.
        InitValue_Config_2200(1) = 0            'login pass
        InitValue_Config_2200(0) = 0            'iomode
        InitValue_Config_2200(3) = 0            'on off bank cos
        InitValue_Config_2200(2) = 1            'tat onoff
        InitValue_Config_2200(5) = 0            'cai dat che do baovefe
        InitValue_Config_2200(4) = 1 'mode       0: power factor mode  (Khong bu vo cung cho dong)
        '1: kwr mode  (Binh thuong)
        InitValue_Config_2200(7) = 0            'xoa loi cac chuc nang  
        InitValue_Config_2200(6) = 0            'xoa het so lieu o nho

        '4.cai dat gia tri dat.kieu gia tri don vi , chiec so, dat/bat ,lap/pao
        '2+15=17

        InitValue_Config_2300(0) = 0             '0.Gioi han tu	       
        InitValue_Config_2300(1) = 1
        InitValue_Config_2300(2) = 0
        InitValue_Config_2300(3) = 2
        InitValue_Config_2300(4) = 0
        InitValue_Config_2300(5) = 3
        InitValue_Config_2300(6) = 0
        InitValue_Config_2300(7) = 4
        InitValue_Config_2300(8) = 0
        InitValue_Config_2300(9) = 8             'che do 
        InitValue_Config_2300(10) = 0            'backlight 
        InitValue_Config_2300(11) = 0
        InitValue_Config_2300(12) = 0            'backlight dura 
        InitValue_Config_2300(13) = 0
        InitValue_Config_2300(14) = 0
        InitValue_Config_2300(15) = 0


        'cai dat gia tri nhung so do
        '17+21= 38
        'cai dat he thong chieu
        InitValue_Config_2400(0) = 3450           '0
        InitValue_Config_2400(1) = 7430
        InitValue_Config_2400(2) = 3600           '2
        InitValue_Config_2400(3) = 5200           '3
        InitValue_Config_2400(4) = 100            '4
        InitValue_Config_2400(5) = 2800           '5
        InitValue_Config_2400(6) = 300            '6
        InitValue_Config_2400(7) = 3500           '7
        InitValue_Config_2400(8) = 50             '8
        InitValue_Config_2400(9) = 3550           '9
        InitValue_Config_2400(10) = 25             '10
        InitValue_Config_2400(11) = 1             '11


        '1. CAI DAT CHUC NANG BAO VE
        '0 - 233 GIA TR? O ROM.KIEU 1 BYTE


        '259 - 278
        '15 раб=15 word cai dat
        'Cai dat thong so cac bao ve


        'BO GIA TRI CHO VAO DAU
        InitValue_Config_2500(0) = 2   'bao ve nguoc pha
        ' The protection settings start at index 0 in groups of six consecutive words. The groups
        ' sit back to back, so inserting or removing a word shifts every later group. It also
        ' changes the 472 passed to BigConfig_2500.
        InitValue_Config_2500(1) = 1
        InitValue_Config_2500(2) = 3600
        InitValue_Config_2500(3) = 3350
        InitValue_Config_2500(4) = 50
        InitValue_Config_2500(5) = 60
        InitValue_Config_2500(6) = 2   'bao ve mat pha
        InitValue_Config_2500(7) = 2   'mach 1
        InitValue_Config_2500(8) = 3650
        InitValue_Config_2500(9) = 3450
        InitValue_Config_2500(10) = 50
        InitValue_Config_2500(11) = 60
        InitValue_Config_2500(12) = 2   'bao ve mat pha
        InitValue_Config_2500(13) = 3   'mach 2
        InitValue_Config_2500(14) = 3700
        InitValue_Config_2500(15) = 3550
        InitValue_Config_2500(16) = 50
        InitValue_Config_2500(17) = 60
        InitValue_Config_2500(18) = 2  'Bảo vệ thấp áp
        InitValue_Config_2500(19) = 1  'có thời gian  2 chế độ 0; 1
        InitValue_Config_2500(20) = 2600
        InitValue_Config_2500(21) = 2900
        InitValue_Config_2500(22) = 100
        InitValue_Config_2500(23) = 100
        InitValue_Config_2500(24) = 2  'Bảo vệ thấp áp
        InitValue_Config_2500(25) = 2  'mạc 2
        InitValue_Config_2500(26) = 2600
        InitValue_Config_2500(27) = 2800
        InitValue_Config_2500(28) = 100
        InitValue_Config_2500(29) = 100
        InitValue_Config_2500(30) = 2  'Bảo vệ thấp áp
        InitValue_Config_2500(31) = 3   'mac 3
        InitValue_Config_2500(32) = 2500
        InitValue_Config_2500(33) = 2600
        InitValue_Config_2500(34) = 100
        InitValue_Config_2500(35) = 60

        InitValue_Config_2500(36) = 2  'Bảo vệ quá áp
        InitValue_Config_2500(37) = 0   'mạch 1
        InitValue_Config_2500(38) = 500
        InitValue_Config_2500(39) = 300
        InitValue_Config_2500(40) = 300
        InitValue_Config_2500(41) = 300
        InitValue_Config_2500(42) = 2  'Bảo vệ quá áp 
        InitValue_Config_2500(43) = 0   'mạch 2
        InitValue_Config_2500(44) = 1000
        InitValue_Config_2500(45) = 800
        InitValue_Config_2500(46) = 300
        InitValue_Config_2500(47) = 300
        InitValue_Config_2500(48) = 2		'Bảo vệ quá áp 
        InitValue_Config_2500(49) = 0		'mạch 3
        InitValue_Config_2500(50) = 2000
        InitValue_Config_2500(51) = 700
        InitValue_Config_2500(52) = 300 'chenh 2 tgian 10
        InitValue_Config_2500(53) = 60


        InitValue_Config_2500(54) = 2	'Quá tần số 
        InitValue_Config_2500(55) = 1   'mạch 1
        InitValue_Config_2500(56) = 3700
        InitValue_Config_2500(57) = 3550
        InitValue_Config_2500(58) = 50
        InitValue_Config_2500(59) = 60
        InitValue_Config_2500(60) = 2  'quá tần số 
        InitValue_Config_2500(61) = 2   'mạc 2
        InitValue_Config_2500(62) = 3720
        InitValue_Config_2500(63) = 3600
        InitValue_Config_2500(64) = 30
        InitValue_Config_2500(65) = 40
        InitValue_Config_2500(66) = 2		   ' Quá tần số 
        InitValue_Config_2500(67) = 3		  'mạch 3
        InitValue_Config_2500(68) = 3750
        InitValue_Config_2500(69) = 3650
        InitValue_Config_2500(70) = 30
        InitValue_Config_2500(71) = 40

        'taif so
        InitValue_Config_2500(72) = 2	'Bảo vệ tải thấp
        InitValue_Config_2500(73) = 1	'mạch 1
        InitValue_Config_2500(74) = 2700
        InitValue_Config_2500(75) = 3000
        InitValue_Config_2500(76) = 50
        InitValue_Config_2500(77) = 60

        InitValue_Config_2500(78) = 2  ' Bảo vệ tải thấp
        InitValue_Config_2500(79) = 2	   'mạch2
        InitValue_Config_2500(80) = 2500
        InitValue_Config_2500(81) = 2700
        InitValue_Config_2500(82) = 50
        InitValue_Config_2500(83) = 60

        InitValue_Config_2500(84) = 2  ' Bảo vệ tải thấp
        InitValue_Config_2500(85) = 3		   'mạch3
        InitValue_Config_2500(86) = 2000
        InitValue_Config_2500(87) = 2500
        InitValue_Config_2500(88) = 50
        InitValue_Config_2500(89) = 60

        InitValue_Config_2500(90) = 2	 'bảo vệ quá tải 
        InitValue_Config_2500(91) = 1	 'mạch 1
        InitValue_Config_2500(92) = 55
        InitValue_Config_2500(93) = 50
        InitValue_Config_2500(94) = 50
        InitValue_Config_2500(95) = 60

        InitValue_Config_2500(96) = 2	 'bảo vệ qua tải 
        InitValue_Config_2500(97) = 2	 'mạch 2
        InitValue_Config_2500(98) = 60
        InitValue_Config_2500(99) = 55
        InitValue_Config_2500(100) = 30
        InitValue_Config_2500(101) = 40

        InitValue_Config_2500(102) = 2	 'bảo vệ qua tải 
        InitValue_Config_2500(103) = 3		  'mạch 3
        InitValue_Config_2500(104) = 65
        InitValue_Config_2500(105) = 60
        InitValue_Config_2500(106) = 30
        InitValue_Config_2500(107) = 20

        InitValue_Config_2500(108) = 0	'bảo vệ thấp tần số 
        InitValue_Config_2500(109) = 0	'mạch 1
        InitValue_Config_2500(110) = 5
        InitValue_Config_2500(111) = 10
        InitValue_Config_2500(112) = 60
        InitValue_Config_2500(113) = 60

        InitValue_Config_2500(114) = 2	'bảo vệ thấp tần số 
        InitValue_Config_2500(115) = 0	'mạch 2
        InitValue_Config_2500(116) = 5
        InitValue_Config_2500(117) = 10
        InitValue_Config_2500(118) = 50
        InitValue_Config_2500(119) = 60

        InitValue_Config_2500(120) = 2	'bảo vệ thấp tần số 
        InitValue_Config_2500(121) = 3	'mạch 3
        InitValue_Config_2500(122) = 0
        InitValue_Config_2500(123) = 5
        InitValue_Config_2500(124) = 50
        InitValue_Config_2500(125) = 60

        InitValue_Config_2500(126) = 2 'bảo vệ mất ổn định 
        InitValue_Config_2500(127) = 0
        InitValue_Config_2500(128) = 65
        InitValue_Config_2500(129) = 45
        InitValue_Config_2500(130) = 50
        InitValue_Config_2500(131) = 50

        InitValue_Config_2500(132) = 2 'bảo vệ mất ổn định  mạch 2
        InitValue_Config_2500(133) = 2
        InitValue_Config_2500(134) = 70
        InitValue_Config_2500(135) = 50
        InitValue_Config_2500(136) = 50
        InitValue_Config_2500(137) = 50

        InitValue_Config_2500(138) = 2 ' bảo vệ mất ổn định  mạch 3
        InitValue_Config_2500(139) = 3
        InitValue_Config_2500(140) = 75
        InitValue_Config_2500(141) = 50
        InitValue_Config_2500(142) = 50
        InitValue_Config_2500(143) = 100

        ' bo qua tai ko tai vo cung 
        InitValue_Config_2500(144) = 2 '' bảo vệ quá tải   	
        InitValue_Config_2500(145) = 0 ' bảo vệ quá tải   	
        ' The array holds UShort, so a negative constant cannot be assigned directly; VB rejects a
        ' constant expression that is not representable in the target type. Every negative default
        ' in Config_2500 and Config_3500 goes through Cuint16 for this reason. A positive
        ' replacement value needs no call, but a negative one does.
        InitValue_Config_2500(146) = Cuint16(-5) '' bảo vệ quá tải   	
        InitValue_Config_2500(147) = 5	 ' bảo vệ qua tai mạch 2	
        InitValue_Config_2500(148) = 50	 ' bảo vệ qua tai	
        InitValue_Config_2500(149) = 60		 ' bảo vệ quá tải	


        'bao ve tan so 
        InitValue_Config_2500(150) = 2 'bảo vệ thấp tần số 	
        InitValue_Config_2500(151) = 0		'bảo vệ thấp tần số 	
        ' Two negative defaults sit in the same six-word group (152 and 153), and both need the
        ' Cuint16 call to compile.
        InitValue_Config_2500(152) = Cuint16(-15)  'bảo vệ thấp tần số 	
        InitValue_Config_2500(153) = Cuint16(-10)  'bảo vệ thấp tần số 	
        InitValue_Config_2500(154) = 50	  	'bảo vệ thấp tần số 
        InitValue_Config_2500(155) = 60
        InitValue_Config_2500(156) = 2 'bảo vệ thấp tần số mạch 3	
        InitValue_Config_2500(157) = 3		 'bảo vệ thấp tần số 	
        InitValue_Config_2500(158) = Cuint16(-25)  'bảo vệ thấp tần số 	
        InitValue_Config_2500(159) = Cuint16(-20) 	'bảo vệ thấp tần số 	
        InitValue_Config_2500(160) = 50   'bảo vệ thấp tần số 
        InitValue_Config_2500(161) = 60

        InitValue_Config_2500(162) = 2 'bảo vệ mất ổn định 	
        InitValue_Config_2500(163) = 0	 'bảo vệ mất ổn định 	 , mạch 1
        InitValue_Config_2500(164) = 10		 'bảo vệ mất ổn định 	
        InitValue_Config_2500(165) = 5		 'bảo vệ mất ổn định 	
        InitValue_Config_2500(166) = 50  'bảo vệ mất ổn định 
        InitValue_Config_2500(167) = 60

        InitValue_Config_2500(168) = 2 'bảo vệ mất ổn định 	
        InitValue_Config_2500(169) = 0	 'bảo vệ mất ổn định 	 , mạch 2
        InitValue_Config_2500(170) = 10		 'bảo vệ mất ổn định 	
        InitValue_Config_2500(171) = 5		 'bảo vệ mất ổn định 	
        InitValue_Config_2500(172) = 50  'bảo vệ mất ổn định 
        InitValue_Config_2500(173) = 60

        InitValue_Config_2500(174) = 2 'bảo vệ mất ổn định 	
        InitValue_Config_2500(175) = 0	 'bảo vệ mất ổn định 	 , mạch 3
        InitValue_Config_2500(176) = 15		 'bảo vệ mất ổn định 	
        InitValue_Config_2500(177) = 10		 'bảo vệ mất ổn định 	
        InitValue_Config_2500(178) = 50  'bảo vệ mất ổn định 
        InitValue_Config_2500(179) = 60

        InitValue_Config_2500(180) = 2 'quá áp
        InitValue_Config_2500(181) = 1	 'bảo vệ mất ổn định 	 , mạch 1  1 chế đọ , 0 2 che do 
        InitValue_Config_2500(182) = 4		 'bảo vệ mất ổn định 	 1 chế đọ
        InitValue_Config_2500(183) = 1		 'Lines	
        InitValue_Config_2500(184) = 100  'bảo vệ mất ổn định 
        InitValue_Config_2500(185) = 50

        InitValue_Config_2500(186) = 2 'quá áp
        InitValue_Config_2500(187) = 2	 'bảo vệ mất ổn định 	 , mạch 2  1 chế đọ , 0 2 che do 
        InitValue_Config_2500(188) = 6		 'bảo vệ mất ổn định 	 1 chế đọ
        InitValue_Config_2500(189) = 1		 'Lines	
        InitValue_Config_2500(190) = 100  'bảo vệ mất ổn định 
        InitValue_Config_2500(191) = 50

        InitValue_Config_2500(192) = 1 'quá áp
        InitValue_Config_2500(193) = 3	 'bảo vệ mất ổn định 	 , mạch 3  1 chế đọ , 0 2 che do 
        InitValue_Config_2500(194) = 8		 'bảo vệ mất ổn định 	 1 chế đọ
        InitValue_Config_2500(195) = 1		 'Lines	
        InitValue_Config_2500(196) = 100  'bảo vệ mất ổn định 
        InitValue_Config_2500(197) = 100

        InitValue_Config_2500(198) = 2 'bảo vệ tần số cao
        InitValue_Config_2500(199) = 0		 'bảo vệ tần số cao 
        InitValue_Config_2500(200) = 600		 'bảo vệ tần số cao 
        InitValue_Config_2500(201) = 500		 'bảo vệ tần số cao 
        InitValue_Config_2500(202) = 100  'bảo vệ mất ổn định 
        InitValue_Config_2500(203) = 60

        InitValue_Config_2500(204) = 2 'bảo vệ tần số cao
        InitValue_Config_2500(205) = 0		 'bảo vệ tần số cao 
        InitValue_Config_2500(206) = 1000		 'bảo vệ tần số cao 
        InitValue_Config_2500(207) = 600		 'bảo vệ tần số cao 
        InitValue_Config_2500(208) = 100  'bảo vệ mất ổn định 
        InitValue_Config_2500(209) = 100

        InitValue_Config_2500(210) = 2 'bảo vệ tần số cao
        InitValue_Config_2500(211) = 0		 'bảo vệ tần số cao 
        InitValue_Config_2500(212) = 1200		 'bảo vệ tần số cao 
        InitValue_Config_2500(213) = 800		 'bảo vệ tần số cao 
        InitValue_Config_2500(214) = 50  'bảo vệ mất ổn định 
        InitValue_Config_2500(215) = 100

        InitValue_Config_2500(216) = 2 'bảo vệ tần số cao
        InitValue_Config_2500(217) = 0		 'bảo vệ tần số cao 
        InitValue_Config_2500(218) = 1200		 'bảo vệ tần số cao 
        InitValue_Config_2500(219) = 500		 'bảo vệ tần số cao 
        InitValue_Config_2500(220) = 50  'bảo vệ mất ổn định 
        InitValue_Config_2500(221) = 60

        '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(222) = 2	 '' bảo vệ nghich thuan thap 	,mạch 1 
        InitValue_Config_2500(223) = 1		 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(224) = 1500		 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(225) = 800		 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(226) = 10 	 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(227) = 40

        InitValue_Config_2500(228) = 2	 '' bảo vệ nghich thuan thap 	,mạch 2 
        InitValue_Config_2500(229) = 2		 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(230) = 1800		 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(231) = 1300		 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(232) = 10 	 '' bảo vệ nghich thuan thap 
        InitValue_Config_2500(233) = 40

        InitValue_Config_2500(234) = 2	 '' bảo ve ket noi mba 	,mạch 1 
        InitValue_Config_2500(235) = 0		 ''  bảo ve ket noi mba  
        InitValue_Config_2500(236) = 200		 '' bảo ve ket noi mba  
        InitValue_Config_2500(237) = 220		 '' bảo ve ket noi mba  
        InitValue_Config_2500(238) = 50 	 '' bảo ve ket noi mba   
        InitValue_Config_2500(239) = 60

        InitValue_Config_2500(240) = 2	 '' bảo ve ket noi mba 	,mạch 2 
        InitValue_Config_2500(241) = 0		 ''  bảo ve ket noi mba  
        InitValue_Config_2500(242) = 100		 '' bảo ve ket noi mba  
        InitValue_Config_2500(243) = 120		 '' bảo ve ket noi mba  
        InitValue_Config_2500(244) = 50 	 '' bảo ve ket noi mba   
        InitValue_Config_2500(245) = 60

        InitValue_Config_2500(246) = 2	 '' bảo vệ bơm mạch 1 
        InitValue_Config_2500(247) = 0		 ''  bảo vệ bơm mạch  1 
        InitValue_Config_2500(248) = 0
        InitValue_Config_2500(249) = 100
        InitValue_Config_2500(250) = 50
        InitValue_Config_2500(251) = 60

        InitValue_Config_2500(252) = 2	 '' bảo vệ lặp pha, mạch 1
        InitValue_Config_2500(253) = 0		 ''bảo vệ lặp pha, mạch 1 
        InitValue_Config_2500(254) = 1000		 'bảo vệ lặp pha, mạch 1
        InitValue_Config_2500(255) = 2000		 ''bảo vệ lặp pha, mạch 1
        InitValue_Config_2500(256) = 50	 ''bảo vệ lặp pha, mạch 1 
        InitValue_Config_2500(257) = 60

        InitValue_Config_2500(258) = 2	 'bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(259) = 0		 ''bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(260) = 500		 'bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(261) = 2000		 ''bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(262) = 10	 ''bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(263) = 20

        InitValue_Config_2500(264) = 1	 'mạch 1
        InitValue_Config_2500(265) = 3		 ''bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(266) = 200		 'bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(267) = 500		 ''bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(268) = 10	 ''bảo vệ nhảy pha mạch 1 
        InitValue_Config_2500(269) = 100

        ' From index 270 the groups shrink to four words each. Twenty-seven such groups run
        ' through index 377, and two more cover 378–385 before six-word groups resume.
        InitValue_Config_2500(270) = 2	 'bảo vệ quá nhiet 1 	
        InitValue_Config_2500(271) = 0
        InitValue_Config_2500(272) = 50
        InitValue_Config_2500(273) = 50

        InitValue_Config_2500(274) = 2	 'bảo vệ quá nhiệt 2 	
        InitValue_Config_2500(275) = 0
        InitValue_Config_2500(276) = 100
        InitValue_Config_2500(277) = 100

        InitValue_Config_2500(278) = 1	 'quá nhiệt 1
        InitValue_Config_2500(279) = 4
        InitValue_Config_2500(280) = 300
        InitValue_Config_2500(281) = 300

        InitValue_Config_2500(282) = 2	 'quá nhiệt 1
        InitValue_Config_2500(283) = 0
        InitValue_Config_2500(284) = 50
        InitValue_Config_2500(285) = 50

        InitValue_Config_2500(286) = 2	 'quá nhiệt 1
        InitValue_Config_2500(287) = 0
        InitValue_Config_2500(288) = 100
        InitValue_Config_2500(289) = 100


        InitValue_Config_2500(290) = 1	 'quá nhiệt 1
        InitValue_Config_2500(291) = 4
        InitValue_Config_2500(292) = 300
        InitValue_Config_2500(293) = 300

        InitValue_Config_2500(294) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(295) = 0
        InitValue_Config_2500(296) = 300
        InitValue_Config_2500(297) = 300

        InitValue_Config_2500(298) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(299) = 0
        InitValue_Config_2500(300) = 300
        InitValue_Config_2500(301) = 300

        InitValue_Config_2500(302) = 1	 'quá nhiệt 2 2 
        InitValue_Config_2500(303) = 4
        InitValue_Config_2500(304) = 100
        InitValue_Config_2500(305) = 100

        InitValue_Config_2500(306) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(307) = 0
        InitValue_Config_2500(308) = 300
        InitValue_Config_2500(309) = 300

        InitValue_Config_2500(310) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(311) = 0
        InitValue_Config_2500(312) = 300
        InitValue_Config_2500(313) = 300

        InitValue_Config_2500(314) = 1	 'quá nhiệt 2 2 
        InitValue_Config_2500(315) = 4
        InitValue_Config_2500(316) = 100
        InitValue_Config_2500(317) = 100

        InitValue_Config_2500(318) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(319) = 0
        InitValue_Config_2500(320) = 300
        InitValue_Config_2500(321) = 300

        InitValue_Config_2500(322) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(323) = 0
        InitValue_Config_2500(324) = 300
        InitValue_Config_2500(325) = 300

        InitValue_Config_2500(326) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(327) = 0
        InitValue_Config_2500(328) = 50
        InitValue_Config_2500(329) = 50

        InitValue_Config_2500(330) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(331) = 0
        InitValue_Config_2500(332) = 300
        InitValue_Config_2500(333) = 300

        InitValue_Config_2500(334) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(335) = 0
        InitValue_Config_2500(336) = 300
        InitValue_Config_2500(337) = 300

        InitValue_Config_2500(338) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(339) = 0
        InitValue_Config_2500(340) = 300
        InitValue_Config_2500(341) = 300

        InitValue_Config_2500(342) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(343) = 0
        InitValue_Config_2500(344) = 300
        InitValue_Config_2500(345) = 300

        InitValue_Config_2500(346) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(347) = 0
        InitValue_Config_2500(348) = 300
        InitValue_Config_2500(349) = 300

        InitValue_Config_2500(350) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(351) = 0
        InitValue_Config_2500(352) = 300
        InitValue_Config_2500(353) = 300

        InitValue_Config_2500(354) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(355) = 0
        InitValue_Config_2500(356) = 300
        InitValue_Config_2500(357) = 300

        InitValue_Config_2500(358) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(359) = 0
        InitValue_Config_2500(360) = 300
        InitValue_Config_2500(361) = 300

        InitValue_Config_2500(362) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(363) = 0
        InitValue_Config_2500(364) = 300
        InitValue_Config_2500(365) = 300

        InitValue_Config_2500(366) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(367) = 0
        InitValue_Config_2500(368) = 300
        InitValue_Config_2500(369) = 300

        InitValue_Config_2500(370) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(371) = 0
        InitValue_Config_2500(372) = 300
        InitValue_Config_2500(373) = 300

        InitValue_Config_2500(374) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(375) = 0
        InitValue_Config_2500(376) = 300
        InitValue_Config_2500(377) = 300

        InitValue_Config_2500(378) = 1	 'quá nhiệt 1 2 
        InitValue_Config_2500(379) = 3
        InitValue_Config_2500(380) = 10
        ' At 30000, this is the largest default in Config_2500. It still fits a UShort (0–65535)
        ' and also a signed 16-bit word (up to 32767).
        InitValue_Config_2500(381) = 30000

        InitValue_Config_2500(382) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(383) = 0
        InitValue_Config_2500(384) = 0
        InitValue_Config_2500(385) = 0

        ' Six-word groups resume here. Twelve of them run through index 457: 386, 392, 398, 404,
        ' 410, 416, 422, 428, 434, 440, 446 and 452.
        InitValue_Config_2500(386) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(387) = 0
        InitValue_Config_2500(388) = 1200	 'quá nhiệt 1 ở chế đọ mạch 1
        InitValue_Config_2500(389) = 1000
        InitValue_Config_2500(390) = 50
        InitValue_Config_2500(391) = 60


        InitValue_Config_2500(392) = 0	 'quá nhiệt 1 ở chế đọ mạch 2	
        InitValue_Config_2500(393) = 0
        InitValue_Config_2500(394) = 1200
        InitValue_Config_2500(395) = 1000
        InitValue_Config_2500(396) = 50
        InitValue_Config_2500(397) = 60
        InitValue_Config_2500(398) = 1	 'quá nhiệt 1 ở chế đọ mạch 3	
        InitValue_Config_2500(399) = 4
        InitValue_Config_2500(400) = 1200
        InitValue_Config_2500(401) = 1000
        InitValue_Config_2500(402) = 50
        InitValue_Config_2500(403) = 60
        InitValue_Config_2500(404) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(405) = 0
        InitValue_Config_2500(406) = 1200
        InitValue_Config_2500(407) = 1000
        InitValue_Config_2500(408) = 50
        InitValue_Config_2500(409) = 60

        'quá nhiệt 1 2 độ 1
        InitValue_Config_2500(410) = 0	 'quá nhiệt 1 2 
        InitValue_Config_2500(411) = 0
        InitValue_Config_2500(412) = 1200
        InitValue_Config_2500(413) = 1000
        InitValue_Config_2500(414) = 50
        InitValue_Config_2500(415) = 60
        InitValue_Config_2500(416) = 1
        InitValue_Config_2500(417) = 4
        InitValue_Config_2500(418) = 1200
        InitValue_Config_2500(419) = 1000
        InitValue_Config_2500(420) = 50
        InitValue_Config_2500(421) = 60

        InitValue_Config_2500(422) = 2
        InitValue_Config_2500(423) = 0
        InitValue_Config_2500(424) = 65
        InitValue_Config_2500(425) = 45
        InitValue_Config_2500(426) = 50
        InitValue_Config_2500(427) = 50

        InitValue_Config_2500(428) = 2
        InitValue_Config_2500(429) = 0
        InitValue_Config_2500(430) = 70
        InitValue_Config_2500(431) = 50
        InitValue_Config_2500(432) = 50
        InitValue_Config_2500(433) = 50

        InitValue_Config_2500(434) = 2
        InitValue_Config_2500(435) = 0
        InitValue_Config_2500(436) = 75
        InitValue_Config_2500(437) = 50
        InitValue_Config_2500(438) = 50
        InitValue_Config_2500(439) = 100


        InitValue_Config_2500(440) = 2
        InitValue_Config_2500(441) = 0
        InitValue_Config_2500(442) = 65
        InitValue_Config_2500(443) = 45
        InitValue_Config_2500(444) = 50
        InitValue_Config_2500(445) = 50


        InitValue_Config_2500(446) = 2
        InitValue_Config_2500(447) = 0
        InitValue_Config_2500(448) = 70
        InitValue_Config_2500(449) = 50
        InitValue_Config_2500(450) = 50
        InitValue_Config_2500(451) = 50

        InitValue_Config_2500(452) = 2
        InitValue_Config_2500(453) = 0
        InitValue_Config_2500(454) = 75
        InitValue_Config_2500(455) = 50
        InitValue_Config_2500(456) = 50
        InitValue_Config_2500(457) = 100
        'cau hinh rdlp -dlp
        InitValue_Config_2500(458) = 2
        ' The last three groups are four words each, at 458–461, 462–465 and 466–469. Single words
        ' at 470 and 471 then close the block as its 471st and 472nd entries.
        InitValue_Config_2500(459) = 0
        InitValue_Config_2500(460) = 50
        InitValue_Config_2500(461) = 50

        InitValue_Config_2500(462) = 2
        InitValue_Config_2500(463) = 0
        InitValue_Config_2500(464) = 100
        InitValue_Config_2500(465) = 100

        InitValue_Config_2500(466) = 1
        InitValue_Config_2500(467) = 4
        InitValue_Config_2500(468) = 300
        InitValue_Config_2500(469) = 300
        InitValue_Config_2500(470) = 10
        InitValue_Config_2500(471) = 10


        'DAT LAI CAU HINH
        'THEU SO NHAN DUNG VOI SPIN
        'CAI DAT CHO NUT THEM BOT

        '2600-2812      
        InitValue_Config_3500(0) = 1029        ' tim max tim tan so
        'Cai dat thong so cac bao ve
        InitValue_Config_3500(1) = 70
        InitValue_Config_3500(2) = 80
        InitValue_Config_3500(3) = 90
        InitValue_Config_3500(4) = 100        ' tim max tim tan so
        InitValue_Config_3500(5) = 100        ' tim max tan so
        InitValue_Config_3500(6) = 100        ' tim max UmBA 
        InitValue_Config_3500(7) = 100        ' tim max tan so
        InitValue_Config_3500(8) = 100        ' tim max tan so
        InitValue_Config_3500(9) = 100        ' tim max tan so
        InitValue_Config_3500(10) = 100
        ' This is a negative default, routed through Cuint16 as in Config_2500. A plain -5
        ' assigned to a UShort element does not compile.
        InitValue_Config_3500(11) = Cuint16(-5)               'Song ve khong bu ay
        InitValue_Config_3500(12) = 0      'nhiet do ct 2700
        InitValue_Config_3500(13) = 10        'ket noi nuoc 2 ~ cktm
        InitValue_Config_3500(14) = 25        'ket noi nuoc 2 ~ cktm

        'ben duoi chua load mang
        InitValue_Config_3500(15) = 50
        InitValue_Config_3500(16) = 200    'quat thu bo load mang 2900
        InitValue_Config_3500(17) = 200    'quat thu bo load mang 2900
        InitValue_Config_3500(18) = 200    'quat thu bo load mang 2900
        InitValue_Config_3500(19) = 200
        InitValue_Config_3500(20) = 200
        InitValue_Config_3500(21) = 0      'quat thu bo load mang 2900
        InitValue_Config_3500(22) = 100     '2900
        InitValue_Config_3500(23) = 150
        InitValue_Config_3500(24) = 200
        InitValue_Config_3500(25) = 200
        InitValue_Config_3500(26) = 0
        InitValue_Config_3500(27) = 0
        InitValue_Config_3500(28) = 0           'kieu quat nao 
        InitValue_Config_3500(29) = 0           'kieu quat nao 
        InitValue_Config_3500(30) = 0           'kieu quat nao 
        InitValue_Config_3500(31) = 0           'kieu quat nao 


        InitValue_Config_3500(32) = 100           'kieu quat nao 
        InitValue_Config_3500(33) = 100           'kieu quat nao 
        InitValue_Config_3500(34) = 150           'kieu quat nao 
        InitValue_Config_3500(35) = 200           'kieu quat nao           KIEU QUAT

        InitValue_Config_3500(36) = 0           'kieu quat nao 
        InitValue_Config_3500(37) = 0           'kieu quat nao 
        InitValue_Config_3500(38) = 0           'kieu quat nao 
        InitValue_Config_3500(39) = 0           'kieu quat nao 
        InitValue_Config_3500(40) = 0           'kieu quat nao 
        InitValue_Config_3500(41) = 0           'kieu quat nao 
        InitValue_Config_3500(42) = 0           'kieu quat nao 
        InitValue_Config_3500(43) = 100           'kieu quat nao 
        InitValue_Config_3500(44) = 100           'kieu quat nao 
        InitValue_Config_3500(45) = 150           'kieu quat nao 

        'Giam suc tu 1 2 3 
        InitValue_Config_3500(46) = 0           'kieu quat nao 
        InitValue_Config_3500(47) = 0           'kieu quat nao 
        InitValue_Config_3500(48) = 0           'kieu quat nao 
        InitValue_Config_3500(49) = 0           'kieu quat nao 
        InitValue_Config_3500(50) = 0           'kieu quat nao 
        InitValue_Config_3500(51) = 0           'kieu quat nao 
        InitValue_Config_3500(52) = 0           'kieu quat nao 
        InitValue_Config_3500(53) = 0           'kieu quat nao 
        InitValue_Config_3500(54) = 100          'kieu quat nao 
        InitValue_Config_3500(55) = 100          'kieu quat nao 

        'ben suoi tu 1
        InitValue_Config_3500(56) = 0
        InitValue_Config_3500(57) = 0  'chu ky
        InitValue_Config_3500(58) = 0  't0
        InitValue_Config_3500(59) = 0 't1
        InitValue_Config_3500(60) = 0  't2
        InitValue_Config_3500(61) = 0
        InitValue_Config_3500(62) = 0
        InitValue_Config_3500(63) = 0
        InitValue_Config_3500(64) = 0
        InitValue_Config_3500(65) = 0
        'occin o GIAM SUC TU 2
        InitValue_Config_3500(66) = 0
        InitValue_Config_3500(67) = 0
        InitValue_Config_3500(68) = 0
        InitValue_Config_3500(69) = 0
        InitValue_Config_3500(70) = 0
        InitValue_Config_3500(71) = 0
        InitValue_Config_3500(72) = 0
        InitValue_Config_3500(73) = 0
        InitValue_Config_3500(74) = 0
        InitValue_Config_3500(75) = 0
        'ben suoi tu 1
        InitValue_Config_3500(76) = 0
        InitValue_Config_3500(77) = 0
        InitValue_Config_3500(78) = 0
        InitValue_Config_3500(79) = 0
        InitValue_Config_3500(80) = 0
        InitValue_Config_3500(81) = 0
        InitValue_Config_3500(82) = 0
        InitValue_Config_3500(83) = 0
        InitValue_Config_3500(84) = 0
        InitValue_Config_3500(85) = 0

        'ben suoi tu 1
        InitValue_Config_3500(86) = 0
        InitValue_Config_3500(87) = 0
        InitValue_Config_3500(88) = 0
        InitValue_Config_3500(89) = 0
        InitValue_Config_3500(90) = 0
        InitValue_Config_3500(91) = 0
        InitValue_Config_3500(92) = 0
        InitValue_Config_3500(93) = 0
        InitValue_Config_3500(94) = 0
        InitValue_Config_3500(95) = 0
        InitValue_Config_3500(96) = 0
        InitValue_Config_3500(97) = 0
        InitValue_Config_3500(98) = 0
        InitValue_Config_3500(99) = 0
        InitValue_Config_3500(100) = 0
        'ben suoi ben ngoai 
        InitValue_Config_3500(101) = 0
        InitValue_Config_3500(102) = 0
        InitValue_Config_3500(103) = 0
        InitValue_Config_3500(104) = 0
        InitValue_Config_3500(105) = 0
        InitValue_Config_3500(106) = 0
        InitValue_Config_3500(107) = 0
        InitValue_Config_3500(108) = 0
        InitValue_Config_3500(109) = 0
        InitValue_Config_3500(110) = 0
        'ben suoi tu 2 0 1
        InitValue_Config_3500(111) = 0
        InitValue_Config_3500(112) = 0
        InitValue_Config_3500(113) = 0
        InitValue_Config_3500(114) = 0
        InitValue_Config_3500(115) = 0
        InitValue_Config_3500(116) = 0
        InitValue_Config_3500(117) = 0
        InitValue_Config_3500(118) = 0
        InitValue_Config_3500(119) = 0
        InitValue_Config_3500(120) = 0
        InitValue_Config_3500(121) = 1543
        InitValue_Config_3500(122) = 10
        InitValue_Config_3500(123) = 20
        InitValue_Config_3500(124) = 30
        InitValue_Config_3500(125) = 70
        InitValue_Config_3500(126) = 90
        InitValue_Config_3500(127) = 100
        InitValue_Config_3500(128) = 100
        InitValue_Config_3500(129) = 100
        InitValue_Config_3500(130) = 100
        InitValue_Config_3500(131) = 100
        ' These are two more negative defaults through Cuint16. Every other word in Config_3500 is
        ' zero or positive.
        InitValue_Config_3500(132) = Cuint16(-20)
        InitValue_Config_3500(133) = Cuint16(-10)
        InitValue_Config_3500(134) = 0  'nhiet do ct 2700
        InitValue_Config_3500(135) = 10        'ket noi nuoc 2 ~ cktm
        InitValue_Config_3500(136) = 35        'ket noi nuoc 2 ~ cktm
        InitValue_Config_3500(137) = 45        'ket noi nuoc 2 ~ cktm
        InitValue_Config_3500(138) = 55        'ket noi nuoc 2 ~ cktm

        'ben duoi chua load mang
        InitValue_Config_3500(139) = 200     'quat thu bo load mang 2900
        InitValue_Config_3500(140) = 200    'quat thu bo load mang 2900
        InitValue_Config_3500(141) = 200    'quat thu bo load mang 2900
        InitValue_Config_3500(142) = 0
        InitValue_Config_3500(143) = 30      'quat thu bo load mang 2900
        InitValue_Config_3500(144) = 30      'quat thu bo load mang 2900
        InitValue_Config_3500(145) = 50 '2900
        InitValue_Config_3500(146) = 80
        InitValue_Config_3500(147) = 80
        InitValue_Config_3500(148) = 50
        InitValue_Config_3500(149) = 0
        InitValue_Config_3500(150) = 0
        InitValue_Config_3500(151) = 0           'kieu quat nao 
        InitValue_Config_3500(152) = 0           'kieu quat nao 
        InitValue_Config_3500(153) = 30           'kieu quat nao 
        InitValue_Config_3500(154) = 50           'kieu quat nao           KIEU QUAT
        InitValue_Config_3500(155) = 100           'kieu quat nao 
        InitValue_Config_3500(156) = 100           'kieu quat nao 
        InitValue_Config_3500(157) = 100           'kieu quat nao 
        InitValue_Config_3500(158) = 100           'kieu quat nao 
        InitValue_Config_3500(159) = 0           'kieu quat nao 
        InitValue_Config_3500(160) = 0           'kieu quat nao 
        InitValue_Config_3500(161) = 0           'kieu quat nao 
        InitValue_Config_3500(162) = 0           'kieu quat nao 

        InitValue_Config_3500(163) = 30           'kieu quat nao 
        InitValue_Config_3500(164) = 80           'kieu quat nao 
        InitValue_Config_3500(165) = 100           'kieu quat nao 
        InitValue_Config_3500(166) = 100           'kieu quat nao 
        InitValue_Config_3500(167) = 100           'kieu quat nao 
        InitValue_Config_3500(168) = 100           'kieu quat nao 
        InitValue_Config_3500(169) = 0           'kieu quat nao 
        InitValue_Config_3500(170) = 0           'kieu quat nao 
        InitValue_Config_3500(171) = 0           'kieu quat nao 
        InitValue_Config_3500(172) = 0           'kieu quat nao 

        InitValue_Config_3500(173) = 30           'kieu quat nao 
        InitValue_Config_3500(174) = 100           'kieu quat nao 
        InitValue_Config_3500(175) = 150           'kieu quat nao 
        InitValue_Config_3500(176) = 200           'kieu quat nao 
        InitValue_Config_3500(177) = 100           'kieu quat nao 
        InitValue_Config_3500(178) = 100           'kieu quat nao 
        InitValue_Config_3500(179) = 0           'kieu quat nao 
        InitValue_Config_3500(180) = 0           'kieu quat nao 
        InitValue_Config_3500(181) = 0           'kieu quat nao 
        InitValue_Config_3500(182) = 0           'kieu quat nao 

        InitValue_Config_3500(183) = 30           'kieu quat nao 
        InitValue_Config_3500(184) = 100           'kieu quat nao 
        InitValue_Config_3500(185) = 150           'kieu quat nao 
        InitValue_Config_3500(186) = 200           'kieu quat nao 
        InitValue_Config_3500(187) = 100           'kieu quat nao 
        InitValue_Config_3500(188) = 100           'kieu quat nao 
        InitValue_Config_3500(189) = 0           'kieu quat nao 
        InitValue_Config_3500(190) = 0           'kieu quat nao 
        InitValue_Config_3500(191) = 0           'kieu quat nao 
        InitValue_Config_3500(192) = 0           'kieu quat nao 

        InitValue_Config_3500(193) = 30           'kieu quat nao 
        InitValue_Config_3500(194) = 100           'kieu quat nao 
        InitValue_Config_3500(195) = 150           'kieu quat nao 
        InitValue_Config_3500(196) = 200           'kieu quat nao 
        InitValue_Config_3500(197) = 100           'kieu quat nao 
        InitValue_Config_3500(198) = 100           'kieu quat nao 
        InitValue_Config_3500(199) = 0           'kieu quat nao 
        InitValue_Config_3500(200) = 0           'kieu quat nao 
        InitValue_Config_3500(201) = 0           'kieu quat nao 
        InitValue_Config_3500(202) = 0           'kieu quat nao         KIEU QUAT
        InitValue_Config_3500(203) = 0           'kieu quat nao 
        InitValue_Config_3500(204) = 0           'kieu quat nao 
        InitValue_Config_3500(205) = 0           'kieu quat nao 
        InitValue_Config_3500(206) = 0           'kieu quat nao 
        InitValue_Config_3500(207) = 0           'kieu quat nao 
        InitValue_Config_3500(208) = 0           'kieu quat nao 
        InitValue_Config_3500(209) = 0           'kieu quat nao 
        InitValue_Config_3500(210) = 0           'kieu quat nao 
        InitValue_Config_3500(211) = 0           'kieu quat nao 
        InitValue_Config_3500(212) = 0           'kieu quat nao 
        InitValue_Config_3500(213) = 0           'kieu quat nao 
        InitValue_Config_3500(214) = 0           'kieu quat nao 
        InitValue_Config_3500(215) = 0           'kieu quat nao 
        InitValue_Config_3500(216) = 0           'kieu quat nao 
        InitValue_Config_3500(217) = 0           'kieu quat nao 
        InitValue_Config_3500(218) = 0           'kieu quat nao 
        InitValue_Config_3500(219) = 0           'kieu quat nao 
        InitValue_Config_3500(220) = 0           'kieu quat nao 
        InitValue_Config_3500(221) = 0           'kieu quat nao 
        InitValue_Config_3500(222) = 0           'kieu quat nao 
        InitValue_Config_3500(223) = 0           'kieu quat nao 
        InitValue_Config_3500(224) = 0           'kieu quat nao 
        InitValue_Config_3500(225) = 0           'kieu quat nao 
        InitValue_Config_3500(226) = 0           'kieu quat nao 
        InitValue_Config_3500(227) = 0           'kieu quat nao 
        InitValue_Config_3500(228) = 0           'kieu quat nao 
        InitValue_Config_3500(229) = 0           'kieu quat nao 
        InitValue_Config_3500(230) = 0           'kieu quat nao 
        InitValue_Config_3500(231) = 0           'kieu quat nao 
        InitValue_Config_3500(232) = 0           'kieu quat nao 
        InitValue_Config_3500(233) = 0           'kieu quat nao 
        InitValue_Config_3500(234) = 0           'kieu quat nao 
        InitValue_Config_3500(235) = 0           'kieu quat nao 
        InitValue_Config_3500(236) = 0           'kieu quat nao 
        InitValue_Config_3500(237) = 0           'kieu quat nao 
        InitValue_Config_3500(238) = 0           'kieu quat nao 
        InitValue_Config_3500(239) = 0           'kieu quat nao 
        InitValue_Config_3500(240) = 0           'kieu quat nao 
        InitValue_Config_3500(241) = 0           'kieu quat nao 
        '+14 nhiet do bo+14 gia tri  quat cau dinh bom+14 gia tri quatx chiet nuoc

        '3400-3498
        For i = 1 To 99
            ' The loop fills indexes 1–99 with &HFFFF before the specific values below are set. It
            ' has to stay ahead of them, or it would overwrite indexes 1–5 with 65535. &HFFFF is
            ' an Integer literal of 65535 in VB, which fits a UShort without conversion.
            InitValue_Config_4500(i) = &HFFFF
        Next
        ' Index 0 is outside the loop range and is set here on its own. Without this line, it
        ' would keep whatever it held before the call. That is zero only on the first call, since
        ' module arrays start zeroed.
        InitValue_Config_4500(0) = &H0
        'cau hinh reset cac bao ve cau hinh
        InitValue_Config_4500(1) = 100          'so lan cho phep
        InitValue_Config_4500(2) = 100           'so lan cho phep
        InitValue_Config_4500(3) = 100          'so lan cho phep


        ' Only indexes 1–5 get specific values. Indexes 6–99 keep the 65535 written by the loop.
        InitValue_Config_4500(4) = 2300        '  thoi gian d
        InitValue_Config_4500(5) = 10        '  thoi gian d


        'dinh nghia khoi
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, 2000, 53, "Config_2000")
        ' The count passed with each block is always its declared upper bound plus one: 52→53,
        ' 4→5, 7→8, 15→16, 11→12, 471→472, 241→242, 99→100. Resizing an array means changing its
        ' count on the matching line here as well. All eight objects are built at the very end,
        ' after every default above has been written, so each is created from the finished array.
        BigConfig_2100 = New BigConfig(InitValue_Config_2100, 2100, 5, "Config_2100")
        BigConfig_2200 = New BigConfig(InitValue_Config_2200, 2200, 8, "Config_2200")
        BigConfig_2300 = New BigConfig(InitValue_Config_2300, 2300, 16, "Config_2300")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, 2400, 12, "Config_2400")
        ' Count 472 is the upper bound 471 plus one. The block runs back to back with no gaps.
        ' Indexes 0–269 are 45 groups of six words, which makes 270. Indexes 270–377 are 27 groups
        ' of four, which makes 108. Indexes 378–385 are two groups of four, 8 more. Indexes
        ' 386–457 are 12 groups of six, 72 more. Indexes 458–469 are three groups of four, 12
        ' more. Indexes 470–471 are two single words. In all, 270+108+8+72+12+2 = 472.
        BigConfig_2500 = New BigConfig(InitValue_Config_2500, 2500, 472, "Config_2500")
        BigConfig_3500 = New BigConfig(InitValue_Config_3500, 3500, 242, "Config_3500")
        ' Count 100 covers index 0 plus the 99 indexes the loop fills. A shorter count would leave
        ' loop-filled words outside the block.
        BigConfig_4500 = New BigConfig(InitValue_Config_4500, 4500, 100, "Config_4500")

    End Sub
End Module
