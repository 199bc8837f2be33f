''' <summary>
''' Supplies default register contents for four configuration blocks and wraps each block in a
''' BigConfig. SetInitvalue fills the four arrays first. It then passes each array, with a start
''' address, a word count and a name, to the BigConfig constructor and stores the result in the
''' matching Define_HBAU200 field. The constructor calls come last, so each one receives an array
''' that is already filled. Until SetInitvalue runs, those fields are Nothing.
''' </summary>
Module Initvalue_HBAU200

    ''' <summary>
    ''' Bounds are upper indices, so the arrays hold 86, 24, 20 and 16 words, matching the counts
    ''' passed to BigConfig (for example, 85 + 1 = 86).
    ''' </summary>
    Public InitValue_Config_2000(85) As UShort
    Public InitValue_Config_2200(23) As UShort
    Public InitValue_Config_2300(19) As UShort
    Public InitValue_Config_2400(15) As UShort

    Public Sub SetInitvalue()
        InitValue_Config_2000(0) = 1
        InitValue_Config_2000(1) = 1234
        ' Word 1 of the 2000 block and tempPassword are given the same value, so the two start out
        ' equal.
        tempPassword = 1234
        InitValue_Config_2000(2) = 30
        InitValue_Config_2000(3) = 2
        ' Words 4 to 72 form three 23-word groups starting at 4, 27 and 50. The groups are
        ' identical except for their tenth word (indices 13, 36 and 59, holding 1, 2 and 3) and
        ' their eleventh word (indices 14, 37 and 60, holding 502, 503 and 504). For example, the
        ' second group starts at 4 + 23 = 27, so its tenth word is at 27 + 9 = 36.
        InitValue_Config_2000(4) = 1
        InitValue_Config_2000(5) = 2
        InitValue_Config_2000(6) = 3
        InitValue_Config_2000(7) = 4
        InitValue_Config_2000(8) = 5
        InitValue_Config_2000(9) = 6
        InitValue_Config_2000(10) = 192
        InitValue_Config_2000(11) = 168
        InitValue_Config_2000(12) = 0
        InitValue_Config_2000(13) = 1
        InitValue_Config_2000(14) = 502
        InitValue_Config_2000(15) = 255
        InitValue_Config_2000(16) = 255
        InitValue_Config_2000(17) = 255
        InitValue_Config_2000(18) = 0
        InitValue_Config_2000(19) = 192
        InitValue_Config_2000(20) = 168
        InitValue_Config_2000(21) = 0
        InitValue_Config_2000(22) = 1
        InitValue_Config_2000(23) = 211
        InitValue_Config_2000(24) = 138
        InitValue_Config_2000(25) = 24
        InitValue_Config_2000(26) = 66
        InitValue_Config_2000(27) = 1
        InitValue_Config_2000(28) = 2
        InitValue_Config_2000(29) = 3
        InitValue_Config_2000(30) = 4
        InitValue_Config_2000(31) = 5
        InitValue_Config_2000(32) = 6
        InitValue_Config_2000(33) = 192
        InitValue_Config_2000(34) = 168
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 2
        InitValue_Config_2000(37) = 503
        InitValue_Config_2000(38) = 255
        InitValue_Config_2000(39) = 255
        InitValue_Config_2000(40) = 255
        InitValue_Config_2000(41) = 0
        InitValue_Config_2000(42) = 192
        InitValue_Config_2000(43) = 168
        InitValue_Config_2000(44) = 0
        InitValue_Config_2000(45) = 1
        InitValue_Config_2000(46) = 211
        InitValue_Config_2000(47) = 138
        InitValue_Config_2000(48) = 24
        InitValue_Config_2000(49) = 66
        InitValue_Config_2000(50) = 1
        InitValue_Config_2000(51) = 2
        InitValue_Config_2000(52) = 3
        InitValue_Config_2000(53) = 4
        InitValue_Config_2000(54) = 5
        InitValue_Config_2000(55) = 6
        InitValue_Config_2000(56) = 192
        InitValue_Config_2000(57) = 168
        InitValue_Config_2000(58) = 0
        InitValue_Config_2000(59) = 3
        InitValue_Config_2000(60) = 504
        InitValue_Config_2000(61) = 255
        InitValue_Config_2000(62) = 255
        InitValue_Config_2000(63) = 255
        InitValue_Config_2000(64) = 0
        InitValue_Config_2000(65) = 192
        InitValue_Config_2000(66) = 168
        InitValue_Config_2000(67) = 0
        InitValue_Config_2000(68) = 1
        InitValue_Config_2000(69) = 211
        InitValue_Config_2000(70) = 138
        InitValue_Config_2000(71) = 24
        ' Words 73 to 85 are never set and keep the UShort default of 0, but they are still among
        ' the 86 words handed to BigConfig.
        InitValue_Config_2000(72) = 66

        ' Every word except word 2 is written as 0, which is also the array's default value.
        InitValue_Config_2200(0) = 0
        InitValue_Config_2200(1) = 0
        InitValue_Config_2200(2) = 1
        InitValue_Config_2200(3) = 0
        InitValue_Config_2200(4) = 0
        InitValue_Config_2200(5) = 0
        InitValue_Config_2200(6) = 0
        InitValue_Config_2200(7) = 0
        InitValue_Config_2200(8) = 0
        InitValue_Config_2200(9) = 0
        InitValue_Config_2200(10) = 0
        InitValue_Config_2200(11) = 0
        InitValue_Config_2200(12) = 0
        InitValue_Config_2200(13) = 0
        InitValue_Config_2200(14) = 0
        InitValue_Config_2200(15) = 0
        InitValue_Config_2200(16) = 0
        InitValue_Config_2200(17) = 0
        InitValue_Config_2200(18) = 0
        InitValue_Config_2200(19) = 0
        InitValue_Config_2200(20) = 0
        InitValue_Config_2200(21) = 0
        InitValue_Config_2200(22) = 0
        InitValue_Config_2200(23) = 0

        ' Even words 0 to 8 are 0, odd words 1, 3, 5, 7 and 9 hold 1, 2, 3, 4 and 8, and words 10
        ' to 19 are 0.
        InitValue_Config_2300(0) = 0
        InitValue_Config_2300(1) = 1
        InitValue_Config_2300(2) = 0
        InitValue_Config_2300(3) = 2
        InitValue_Config_2300(4) = 0
        InitValue_Config_2300(5) = 3
        InitValue_Config_2300(6) = 0
        InitValue_Config_2300(7) = 4
        InitValue_Config_2300(8) = 0
        InitValue_Config_2300(9) = 8
        InitValue_Config_2300(10) = 0
        InitValue_Config_2300(11) = 0
        InitValue_Config_2300(12) = 0
        InitValue_Config_2300(13) = 0
        InitValue_Config_2300(14) = 0
        InitValue_Config_2300(15) = 0
        InitValue_Config_2300(16) = 0
        InitValue_Config_2300(17) = 0
        InitValue_Config_2300(18) = 0
        InitValue_Config_2300(19) = 0

        ' Only words 0 to 4 are set, so words 5 to 15 keep the default of 0.
        InitValue_Config_2400(0) = 2
        InitValue_Config_2400(1) = 20
        InitValue_Config_2400(2) = 20
        InitValue_Config_2400(3) = 20
        InitValue_Config_2400(4) = 20

        ' Each call pairs an array with a start address matching its field's suffix and a count
        ' equal to the array's length. If an array's bounds change, the count here must change
        ' with them.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, 2000UI, 86, "Config_2000")
        BigConfig_2200 = New BigConfig(InitValue_Config_2200, 2200UI, 24, "Config_2200")
        BigConfig_2300 = New BigConfig(InitValue_Config_2300, 2300UI, 20, "Config_2300")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, 2400UI, 16, "Config_2400")

    End Sub

End Module
