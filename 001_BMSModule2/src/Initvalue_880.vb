''' <summary>
''' Fills eight fixed-size UShort arrays with default register values, then builds each BigConfig
''' group declared in Define_880 from its array. SetInitvalue is the place that assigns
''' BigConfig_2000 through BigConfig_3400, so it must run before any code reads them. Each group
''' gets its array, a base address from Mod_Enum_880, an element count and a name string. The count
''' equals the array's upper bound plus one, so resizing an array means changing its matching count
''' as well.
''' </summary>
Module Initvalue_880
    '定义各组初始值
    Public InitValue_Config_2000(32) As UShort
    ''' <summary>
    ''' Each upper bound in this list is one less than the count passed for the same group in
    ''' SetInitvalue; for example, bound 28 here gives the 29 elements BigConfig_2200 is built with.
    ''' </summary>
    Public InitValue_Config_2200(28) As UShort
    Public InitValue_Config_2400(20) As UShort
    Public InitValue_Config_2600(22) As UShort
    Public InitValue_Config_2800(27) As UShort
    Public InitValue_Config_3000(23) As UShort
    Public InitValue_Config_3200(59) As UShort
    Public InitValue_Config_3400(34) As UShort
    '设定初始值
    Public Sub SetInitvalue()
        '2000组初始值
        InitValue_Config_2000(0) = 10
        ' SetInitvalue assigns every index of each array, from 0 up to its declared bound, so no
        ' slot keeps the default zero by omission; the BigConfig groups are created only after all
        ' eight arrays are filled.
        InitValue_Config_2000(1) = 5
        InitValue_Config_2000(2) = 10
        InitValue_Config_2000(3) = 5
        ' Indexes 4, 5, 30 and 32 of this group are set to 65535, the largest value a UShort can
        ' hold, while every other entry stays at 500 or below.
        InitValue_Config_2000(4) = 65535
        InitValue_Config_2000(5) = 65535
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 0
        InitValue_Config_2000(10) = 100
        InitValue_Config_2000(11) = 100
        InitValue_Config_2000(12) = 220
        InitValue_Config_2000(13) = 1
        ' Indexes 13 to 16, 17 to 20, 22 to 25 and 26 to 29 each follow the pattern 1, value,
        ' nearby value, 0, for example 1, 120, 115, 0; index 21 sits between two of these runs
        ' with 500.
        InitValue_Config_2000(14) = 120
        InitValue_Config_2000(15) = 115
        InitValue_Config_2000(16) = 0
        InitValue_Config_2000(17) = 1
        InitValue_Config_2000(18) = 80
        InitValue_Config_2000(19) = 85
        InitValue_Config_2000(20) = 0
        InitValue_Config_2000(21) = 500
        InitValue_Config_2000(22) = 1
        InitValue_Config_2000(23) = 110
        InitValue_Config_2000(24) = 104
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 1
        InitValue_Config_2000(27) = 90
        InitValue_Config_2000(28) = 96
        InitValue_Config_2000(29) = 0
        InitValue_Config_2000(30) = 65535
        InitValue_Config_2000(31) = 1
        InitValue_Config_2000(32) = 65535

        '2200组初始值
        InitValue_Config_2200(0) = 0
        InitValue_Config_2200(1) = 50
        InitValue_Config_2200(2) = 50
        InitValue_Config_2200(3) = 1
        InitValue_Config_2200(4) = 1
        InitValue_Config_2200(5) = 10
        InitValue_Config_2200(6) = 10
        InitValue_Config_2200(7) = 0
        InitValue_Config_2200(8) = 0
        InitValue_Config_2200(9) = 0
        ' Index 10 and indexes 20 through 23 of this group are 65535, the UShort maximum.
        InitValue_Config_2200(10) = 65535
        InitValue_Config_2200(11) = 0
        InitValue_Config_2200(12) = 0
        InitValue_Config_2200(13) = 5
        InitValue_Config_2200(14) = 20
        InitValue_Config_2200(15) = 5
        InitValue_Config_2200(16) = 0
        InitValue_Config_2200(17) = 0
        InitValue_Config_2200(18) = 120
        InitValue_Config_2200(19) = 6
        InitValue_Config_2200(20) = 65535
        InitValue_Config_2200(21) = 65535
        InitValue_Config_2200(22) = 65535
        InitValue_Config_2200(23) = 65535
        InitValue_Config_2200(24) = 1
        InitValue_Config_2200(25) = 70
        InitValue_Config_2200(26) = 130
        InitValue_Config_2200(27) = 0
        InitValue_Config_2200(28) = 1

        '2400组初始值
        InitValue_Config_2400(0) = 1
        InitValue_Config_2400(1) = 5
        InitValue_Config_2400(2) = 0
        ' Indexes 3 and 4 share the value 720, and the group ends with four 65535 entries at 17
        ' through 20.
        InitValue_Config_2400(3) = 720
        InitValue_Config_2400(4) = 720
        InitValue_Config_2400(5) = 120
        InitValue_Config_2400(6) = 65535
        InitValue_Config_2400(7) = 65535
        InitValue_Config_2400(8) = 0
        InitValue_Config_2400(9) = 0
        InitValue_Config_2400(10) = 100
        InitValue_Config_2400(11) = 105
        InitValue_Config_2400(12) = 60
        InitValue_Config_2400(13) = 0
        InitValue_Config_2400(14) = 300
        InitValue_Config_2400(15) = 295
        InitValue_Config_2400(16) = 60
        InitValue_Config_2400(17) = 65535
        InitValue_Config_2400(18) = 65535
        InitValue_Config_2400(19) = 65535
        InitValue_Config_2400(20) = 65535

        '2600组初始值
        InitValue_Config_2600(0) = 0
        ' Indexes 1 through 7 hold 0, 0, 1, 1, 0, 0, 30, and indexes 16 through 22 repeat that
        ' same sequence. The value 4095 sits at 8 and at 15, and 65535 fills 9 through 14 between
        ' them.
        InitValue_Config_2600(1) = 0
        InitValue_Config_2600(2) = 0
        InitValue_Config_2600(3) = 1
        InitValue_Config_2600(4) = 1
        InitValue_Config_2600(5) = 0
        InitValue_Config_2600(6) = 0
        InitValue_Config_2600(7) = 30
        InitValue_Config_2600(8) = 4095
        InitValue_Config_2600(9) = 65535
        InitValue_Config_2600(10) = 65535
        InitValue_Config_2600(11) = 65535
        InitValue_Config_2600(12) = 65535
        InitValue_Config_2600(13) = 65535
        InitValue_Config_2600(14) = 65535
        InitValue_Config_2600(15) = 4095
        InitValue_Config_2600(16) = 0
        InitValue_Config_2600(17) = 0
        InitValue_Config_2600(18) = 1
        InitValue_Config_2600(19) = 1
        InitValue_Config_2600(20) = 0
        InitValue_Config_2600(21) = 0
        InitValue_Config_2600(22) = 30

        '2800组初始值
        InitValue_Config_2800(0) = 1
        ' Indexes 1 to 3 all hold 500 and indexes 4 to 5 hold 200; 65535 appears at 14 to 16 and
        ' again as the last entry, 27.
        InitValue_Config_2800(1) = 500
        InitValue_Config_2800(2) = 500
        InitValue_Config_2800(3) = 500
        InitValue_Config_2800(4) = 200
        InitValue_Config_2800(5) = 200
        InitValue_Config_2800(6) = 1
        InitValue_Config_2800(7) = 120
        InitValue_Config_2800(8) = 0
        InitValue_Config_2800(9) = 0
        InitValue_Config_2800(10) = 10
        InitValue_Config_2800(11) = 36
        InitValue_Config_2800(12) = 0
        InitValue_Config_2800(13) = 300
        InitValue_Config_2800(14) = 65535
        InitValue_Config_2800(15) = 65535
        InitValue_Config_2800(16) = 65535
        InitValue_Config_2800(17) = 0
        InitValue_Config_2800(18) = 90
        InitValue_Config_2800(19) = 5
        InitValue_Config_2800(20) = 100
        InitValue_Config_2800(21) = 1
        InitValue_Config_2800(22) = 0
        InitValue_Config_2800(23) = 50
        InitValue_Config_2800(24) = 5
        InitValue_Config_2800(25) = 3
        InitValue_Config_2800(26) = 0
        InitValue_Config_2800(27) = 65535

        '3000组初始值
        InitValue_Config_3000(0) = 1
        ' From index 1 to 15 every odd index is 0, and the even indexes 2 to 14 carry 8, 30, 31,
        ' 32, 35, 36, 37; indexes 16 to 23 are all 0.
        InitValue_Config_3000(1) = 0
        InitValue_Config_3000(2) = 8
        InitValue_Config_3000(3) = 0
        InitValue_Config_3000(4) = 30
        InitValue_Config_3000(5) = 0
        InitValue_Config_3000(6) = 31
        InitValue_Config_3000(7) = 0
        InitValue_Config_3000(8) = 32
        InitValue_Config_3000(9) = 0
        InitValue_Config_3000(10) = 35
        InitValue_Config_3000(11) = 0
        InitValue_Config_3000(12) = 36
        InitValue_Config_3000(13) = 0
        InitValue_Config_3000(14) = 37
        InitValue_Config_3000(15) = 0
        InitValue_Config_3000(16) = 0
        InitValue_Config_3000(17) = 0
        InitValue_Config_3000(18) = 0
        InitValue_Config_3000(19) = 0
        InitValue_Config_3000(20) = 0
        InitValue_Config_3000(21) = 0
        InitValue_Config_3000(22) = 0
        InitValue_Config_3000(23) = 0

        '3200组初始值
        InitValue_Config_3200(0) = 0
        ' Indexes 0 to 17 alternate 0 with a value at each odd index (34, 36, 35, 37, 90, 92, 91,
        ' 93, 89). The last non-zero default is at index 28, and 29 through 59 are all 0.
        InitValue_Config_3200(1) = 34
        InitValue_Config_3200(2) = 0
        InitValue_Config_3200(3) = 36
        InitValue_Config_3200(4) = 0
        InitValue_Config_3200(5) = 35
        InitValue_Config_3200(6) = 0
        InitValue_Config_3200(7) = 37
        InitValue_Config_3200(8) = 0
        InitValue_Config_3200(9) = 90
        InitValue_Config_3200(10) = 0
        InitValue_Config_3200(11) = 92
        InitValue_Config_3200(12) = 0
        InitValue_Config_3200(13) = 91
        InitValue_Config_3200(14) = 0
        InitValue_Config_3200(15) = 93
        InitValue_Config_3200(16) = 0
        InitValue_Config_3200(17) = 89
        InitValue_Config_3200(18) = 0
        InitValue_Config_3200(19) = 0
        InitValue_Config_3200(20) = 1
        InitValue_Config_3200(21) = 32
        InitValue_Config_3200(22) = 0
        InitValue_Config_3200(23) = 0
        InitValue_Config_3200(24) = 0
        InitValue_Config_3200(25) = 23
        InitValue_Config_3200(26) = 0
        InitValue_Config_3200(27) = 25
        InitValue_Config_3200(28) = 1
        InitValue_Config_3200(29) = 0
        InitValue_Config_3200(30) = 0
        InitValue_Config_3200(31) = 0
        InitValue_Config_3200(32) = 0
        InitValue_Config_3200(33) = 0
        InitValue_Config_3200(34) = 0
        InitValue_Config_3200(35) = 0
        InitValue_Config_3200(36) = 0
        InitValue_Config_3200(37) = 0
        InitValue_Config_3200(38) = 0
        InitValue_Config_3200(39) = 0
        InitValue_Config_3200(40) = 0
        InitValue_Config_3200(41) = 0
        InitValue_Config_3200(42) = 0
        InitValue_Config_3200(43) = 0
        InitValue_Config_3200(44) = 0
        InitValue_Config_3200(45) = 0
        InitValue_Config_3200(46) = 0
        InitValue_Config_3200(47) = 0
        InitValue_Config_3200(48) = 0
        InitValue_Config_3200(49) = 0
        InitValue_Config_3200(50) = 0
        InitValue_Config_3200(51) = 0
        InitValue_Config_3200(52) = 0
        InitValue_Config_3200(53) = 0
        InitValue_Config_3200(54) = 0
        InitValue_Config_3200(55) = 0
        InitValue_Config_3200(56) = 0
        InitValue_Config_3200(57) = 0
        InitValue_Config_3200(58) = 0
        InitValue_Config_3200(59) = 0

        '3400组初始值
        InitValue_Config_3400(0) = 0
        InitValue_Config_3400(1) = 1
        InitValue_Config_3400(2) = 0
        ' Index 3 holds 1234 and index 4 holds 65535; indexes 5, 6, 8 and 9 are 2.
        InitValue_Config_3400(3) = 1234
        InitValue_Config_3400(4) = 65535
        InitValue_Config_3400(5) = 2
        InitValue_Config_3400(6) = 2
        InitValue_Config_3400(7) = 0
        InitValue_Config_3400(8) = 2
        InitValue_Config_3400(9) = 2
        InitValue_Config_3400(10) = 0
        InitValue_Config_3400(11) = 0
        InitValue_Config_3400(12) = 0
        InitValue_Config_3400(13) = 0
        InitValue_Config_3400(14) = 0
        ' Indexes 15 through 34, twenty entries in all, hold the same value 8224.
        InitValue_Config_3400(15) = 8224
        InitValue_Config_3400(16) = 8224
        InitValue_Config_3400(17) = 8224
        InitValue_Config_3400(18) = 8224
        InitValue_Config_3400(19) = 8224
        InitValue_Config_3400(20) = 8224
        InitValue_Config_3400(21) = 8224
        InitValue_Config_3400(22) = 8224
        InitValue_Config_3400(23) = 8224
        InitValue_Config_3400(24) = 8224
        InitValue_Config_3400(25) = 8224
        InitValue_Config_3400(26) = 8224
        InitValue_Config_3400(27) = 8224
        InitValue_Config_3400(28) = 8224
        InitValue_Config_3400(29) = 8224
        InitValue_Config_3400(30) = 8224
        InitValue_Config_3400(31) = 8224
        InitValue_Config_3400(32) = 8224
        InitValue_Config_3400(33) = 8224
        InitValue_Config_3400(34) = 8224


        ' Each group is built from the array just filled, the base address named in Mod_Enum_880
        ' for that group, an element count and a name. The counts 33, 29, 21, 23, 28, 24, 60 and
        ' 35 each equal the array's upper bound plus one; for example, InitValue_Config_2000(32)
        ' gives 33.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_880.Addr_Config_2000, 33, "Config_2000")
        BigConfig_2200 = New BigConfig(InitValue_Config_2200, Mod_Enum_880.Addr_Config_2200, 29, "Config_2200")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, Mod_Enum_880.Addr_Config_2400, 21, "Config_2400")
        BigConfig_2600 = New BigConfig(InitValue_Config_2600, Mod_Enum_880.Addr_Config_2600, 23, "Config_2600")

        ' Calling SetInitvalue again refills the arrays and replaces all eight BigConfig variables
        ' with newly constructed groups.
        BigConfig_2800 = New BigConfig(InitValue_Config_2800, Mod_Enum_880.Addr_Config_2800, 28, "Config_2800")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_880.Addr_Config_3000, 24, "Config_3000")
        BigConfig_3200 = New BigConfig(InitValue_Config_3200, Mod_Enum_880.Addr_Config_3200, 60, "Config_3200")
        BigConfig_3400 = New BigConfig(InitValue_Config_3400, Mod_Enum_880.Addr_Config_3400, 35, "Config_3400")

    End Sub
End Module
